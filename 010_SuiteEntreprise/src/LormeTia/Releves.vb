' Turns a camt.054 debit/credit notification into header rows (code "31") and detail rows (code
' "34") for TableDetailFichierInfoComplementaire. Operation labels and reject reasons are looked
' up in the OPERATION and MOTIF_REJET tables of the BPEURO database. The rows are built in a clone
' of the shared table. A sorted DataView then copies a header wherever the mandate state changes
' within its lines, renumbers ID_RELEVE, and recomputes each header's count and total from the
' lines that follow it. The result is merged into the shared table, which is created first if it
' has no columns.
Imports SuiteEntreprise
Imports TurboDLL
Imports System.IO

Partial Module Releves


#Region "Camt054"

    ''' <summary>
    ''' Expects doc.BkToCstmrDbtCdtNtfctn and its collections to be set. From fi only the name, the
    ''' full path (given to the VRE/VRJ/international detection functions) and the creation time are
    ''' used.
    ''' </summary>
    Public Sub RelevesAnalyseCamt054(ByVal doc As TurboDLL.camt_054_001_02.Document, ByVal fi As FileInfo)

        Dim query As String

        '* Récupère des informations complémentaires en Provenance d'une autre Bases de Données (utile en Multi Confort par ex.)
        query = "SELECT * FROM OPERATION;"
        ' The whole OPERATION table is sorted on ECR_CODEOPE so that DataView.Find can match the
        ' code returned by BankTransactionCodeToCodeCfonb. Find returns -1 when no row has that
        ' code.
        Dim tableOperation As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(query, BaseDeDonnees.ListeBDD.BPEURO)
        Dim dvOperation As New DataView(tableOperation)
        dvOperation.Sort = "ECR_CODEOPE"

        query = "SELECT * FROM MOTIF_REJET;"
        ' MOTIF_REJET is sorted on ECR_MOTIF_REJET so that Find can match a return reason code
        ' from a transaction.
        Dim tableMotifRejet As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(query, BaseDeDonnees.ListeBDD.BPEURO)
        Dim dvMotifRejet As New DataView(tableMotifRejet)
        dvMotifRejet.Sort = "ECR_MOTIF_REJET"

        ' Provisional statement number. It advances once per entry and once per empty
        ' notification, and the second pass overwrites it with the number of the header each row
        ' follows.
        Dim indexReleve As Integer = 0

        ' File-wide entry count, summed over every notification. Example: one notification with 3
        ' credit and 1 debit entries and another with 2 credit and 0 debit entries give 6. The
        ' count goes into NB_EXTRAITS_FICHIER and NB_ECRITURES_FICHIER of every row built below.
        Dim totaleincam054 As Integer = 0

        For Each accountNotif As TurboDLL.camt_054_001_02.AccountNotification2 In doc.BkToCstmrDbtCdtNtfctn.NtfctnCollection
            totaleincam054 += accountNotif.TxsSummry.TtlCdtNtries.NbOfNtries
            totaleincam054 += accountNotif.TxsSummry.TtlDbtNtries.NbOfNtries
        Next

        ' Clone copies only the columns, so rows of this file are kept apart from rows already in
        ' the shared table until the final merge.
        If TableDetailFichierInfoComplementaire Is Nothing OrElse TableDetailFichierInfoComplementaire.Columns.Count = 0 Then
            ReleveCreerTableDetailFichierInfoComplementaire()
        End If

        ' The three file-type flags are computed once per file and decide which extra columns the
        ' detail rows receive.
        Dim isVRE As Boolean = IsCamt054VRE(fi.FullName, Nothing)
        Dim isVRJ As Boolean = IsCamt054VRJ(fi.FullName, Nothing)
        Dim isVREIntl As Boolean = IsCamt054VREInternational(fi.FullName, Nothing)
        Dim tableDetailFichierInfoComplementaire_CAMT054 = TableDetailFichierInfoComplementaire.Clone

        For Each accountNotif As TurboDLL.camt_054_001_02.AccountNotification2 In doc.BkToCstmrDbtCdtNtfctn.NtfctnCollection

            Dim iban As String = accountNotif.Acct.Id.IBAN
            Dim devise As String = accountNotif.Acct.Ccy
            Dim libelleCompte As String = accountNotif.Acct.Nm
            Dim bicOrigine As String = accountNotif.Acct.Svcr.FinInstnId.BIC

            Dim nbEcrituresCredit As Integer = accountNotif.TxsSummry.TtlCdtNtries.NbOfNtries
            Dim montantCredit As Decimal = accountNotif.TxsSummry.TtlCdtNtries.Sum
            Dim nbEcrituresDebit As Integer = accountNotif.TxsSummry.TtlDbtNtries.NbOfNtries
            Dim montantDebit As Decimal = accountNotif.TxsSummry.TtlDbtNtries.Sum
            ' An unset Date is Date.MinValue, so dateCreation keeps that value when the
            ' notification has no creation time.
            Dim dateCreation As Date = Nothing
            If Not (IsNothing(accountNotif.CreDtTm)) Then
                dateCreation = accountNotif.CreDtTm
            End If

            ' An empty notification yields a header and one zero-amount line typed "Extrait Vide"
            ' only when gblnEditionExtraitsVides is set. Otherwise the entry loop below runs zero
            ' times and the account adds no row.
            If accountNotif.NtryCollection.Count = 0 AndAlso gblnEditionExtraitsVides Then
                ' Ajoute d'un enregistrement autorisant l'edition automatique d'un relevé.
                Dim drEntete As DataRow = tableDetailFichierInfoComplementaire_CAMT054.NewRow
                drEntete("CODE_ENREGISTREMENT") = "31"
                drEntete("ID_RELEVE") = indexReleve
                drEntete("EMETEUR") = libelleCompte
                drEntete("ECR_DATE2") = dateCreation
                drEntete("DOS_CB") = iban
                ' The bank code starts after the first 4 IBAN characters (country code and check
                ' digits). Its length comes from GetTailleCodeBanque, called with the two-letter
                ' country code and 5. Example: a length of 5 takes characters 5 to 9 of the IBAN.
                drEntete("DOS_BANQUE") = iban.Substring(4, Pivot.PivotGeneral.GetTailleCodeBanque(iban.Substring(0, 2), 5))
                drEntete("NOM_FICHIER") = fi.Name
                drEntete("DATE_RECEPTION") = fi.CreationTime.ToString
                drEntete("ID_ECRITURE") = 0
                drEntete("MONTANT_TOTAL") = 0
                drEntete("NB_ECRITURES") = TransformeCInt(accountNotif.TxsSummry.TtlCdtNtries.NbOfNtries, 0)
                drEntete("TYPE_ID") = "RETOUR_SEPA"

                drEntete("TYPE_EXTRAIT") = "Extrait Vide"
                drEntete("CODE_OPERATION") = "00"
                drEntete("NB_EXTRAITS_FICHIER") = totaleincam054
                drEntete("NB_ECRITURES_FICHIER") = totaleincam054
                drEntete("NB_ECRITURES") = 0

                drEntete("ID_InfoCompl") = accountNotif.Id
                tableDetailFichierInfoComplementaire_CAMT054.Rows.Add(drEntete)
                ' The placeholder line carries the same ID_RELEVE, ID_InfoCompl and date as its
                ' header, so the later sort keeps the two together.
                Dim drEcr As DataRow = tableDetailFichierInfoComplementaire_CAMT054.NewRow
                drEcr("CODE_ENREGISTREMENT") = "34"
                drEcr("CODE_OPERATION") = "00"
                drEcr("NOM_FICHIER") = fi.Name
                drEcr("EMETEUR") = libelleCompte
                drEcr("DATE_RELEVE") = DBNull.Value
                drEcr("ECR_DATE2") = dateCreation
                drEcr("ID_RELEVE") = indexReleve
                drEcr("ID_ECRITURE") = 0
                drEcr("ECR_DESTINATAIRE") = String.Empty
                drEcr("ECR_DATE1") = DBNull.Value
                drEcr("ECR_MONTANT") = 0D
                drEcr("ECR_MONNAIE") = "EUR"
                drEcr("ECR_LIBELLE2") = ""
                drEcr("TYPE_EXTRAIT") = "Extrait Vide"
                drEcr("NB_ECRITURES") = 0
                drEcr("STATUT") = ""
                drEcr("INFOS_ADD") = ""
                drEcr("MANDAT_REF") = ""
                drEcr("ETAT_MANDAT") = ""
                drEcr("TYPE_ID") = "RETOUR_SEPA"
                drEcr("ECR_MOTIF_REJET") = ""
                drEcr("ECR_LIBELLE3") = ""
                drEcr("ECR_LIBELLE1") = ""
                drEcr("ECR_LIBELLE1") = ""
                drEcr("ID_InfoCompl") = accountNotif.Id
                tableDetailFichierInfoComplementaire_CAMT054.Rows.Add(drEcr)
                indexReleve += 1
                ' Skips the entry loop; indexReleve has already moved on for the next
                ' notification.
                Continue For

            End If

            Dim isDebit As Boolean

            For Each entry As TurboDLL.camt_054_001_02.ReportEntry2 In accountNotif.NtryCollection

                ' isDebit is reset for each entry and given to the conversion call. It later
                ' chooses between the debtor and creditor IBAN for ECR_LIBELLE3.
                isDebit = False
                ' Maps the ISO bank transaction code (proprietary code, domain, family,
                ' sub-family) to the operation code used as key in dvOperation and stored in
                ' CODE_OPERATION.
                Dim codeOperation As String = TurboDLL.Releve.BankTransactionCodeToCodeCfonb(entry.BkTxCd.Prtry.Cd, entry.BkTxCd.Domn.Cd, entry.BkTxCd.Domn.Fmly.Cd, entry.BkTxCd.Domn.Fmly.SubFmlyCd, False, False, True, isDebit)

                ' One header row is prepared per entry; it is added only if no header with the
                ' same key already exists.
                Dim drEcriture As DataRow = tableDetailFichierInfoComplementaire_CAMT054.NewRow
                Dim dateReleve As Date = Nothing
                drEcriture("CODE_ENREGISTREMENT") = "31"
                drEcriture("CODE_OPERATION") = codeOperation
                drEcriture("ID_RELEVE") = indexReleve
                drEcriture("EMETEUR") = libelleCompte
                drEcriture("DOS_CB") = iban
                drEcriture("ECR_DATE2") = dateCreation
                drEcriture("DOS_BANQUE") = iban.Substring(4, Pivot.PivotGeneral.GetTailleCodeBanque(iban.Substring(0, 2), 5))

                drEcriture("NOM_FICHIER") = fi.Name
                drEcriture("DATE_RECEPTION") = fi.CreationTime.ToString
                ' Status BOOK takes the booking date. Any other status takes the value date, or
                ' DBNull when the value date is unset.
                drEcriture("DATE_RELEVE") = If(entry.Sts = TurboDLL.camt_054_001_02.EntryStatus2Code.BOOK, entry.BookgDt.Dt, IIf(entry.ValDt.Dt = Nothing, DBNull.Value, entry.ValDt.Dt))
                drEcriture("INTEGRABLE") = True

                ' Fallbacks when no date came from the entry. If the text starts with "/DTCP/",
                ' the date is parsed from what follows the 6-character prefix. If there is still
                ' no date, the notification creation date is used, or
                ' Date.MinValue.
                If TurboDLL.General.IsEmpty(drEcriture("DATE_RELEVE"), True) Then

                    ' ID 1102
                    If Not entry.AddtlNtryInf Is Nothing AndAlso entry.AddtlNtryInf.Length > 0 _
                        AndAlso entry.AddtlNtryInf.StartsWith("/DTCP/") Then
                        ' 2017/09/06 Ajout de la date 'Removal date' présente dans le champs 'Reference' balise 'EndToEndId'
                        Dim referenceaddinf As String = String.Empty
                        Dim dd As Date = Nothing
                        ' Date.TryParse uses the current culture. When parsing fails, the column
                        ' stays empty and the creation-date fallback below applies.
                        If Date.TryParse(TurboDLL.General.CutString(entry.AddtlNtryInf, 6, entry.AddtlNtryInf.Length - 6), dd) Then
                            drEcriture("DATE_RELEVE") = dd
                        End If
                    End If
                    If TurboDLL.General.IsEmpty(drEcriture("DATE_RELEVE"), True) Then
                        If Not (IsNothing(accountNotif.CreDtTm)) Then
                            drEcriture("DATE_RELEVE") = accountNotif.CreDtTm
                        Else
                            drEcriture("DATE_RELEVE") = Date.MinValue
                        End If
                    End If

                End If
                ' Taken after all fallbacks, so the value is always a date here. Every detail line
                ' of this entry reuses it, which lets the sort and the duplicate filter group
                ' lines with their header.
                dateReleve = drEcriture("DATE_RELEVE")  ' Pour comparer les enregistrements pour ne pas les doublons (Motif lié à 1 écriture).

                drEcriture("ID_ECRITURE") = 0
                drEcriture("MONTANT_TOTAL") = entry.Amt.Value
                drEcriture("NB_ECRITURES") = TransformeCInt(accountNotif.TxsSummry.TtlCdtNtries.NbOfNtries, 0)
                drEcriture("TYPE_ID") = "RETOUR_SEPA"
                drEcriture("ECR_MONNAIE") = entry.Amt.Ccy
                drEcriture("NB_EXTRAITS_FICHIER") = totaleincam054
                drEcriture("NB_ECRITURES_FICHIER") = totaleincam054


                ' Counts transactions of the first details block only. The second pass later
                ' resets each header's NB_ECRITURES to zero and recounts its lines.
                drEcriture("NB_ECRITURES") = If(entry.NtryDtlsCollection.Count > 0, entry.NtryDtlsCollection(0).TxDtlsCollection.Count, 0)
                drEcriture("STATUT") = entry.Sts
                drEcriture("INFOS_ADD") = entry.AddtlNtryInf
                drEcriture("ID_InfoCompl") = accountNotif.Id


                'recherche CODE_OPE typé air2
                Dim codeEnrElementIndex As Integer = -1
                Dim indexMotifRejet As Integer
                ' Numbers the detail lines of this entry from 0 and is stored in ID_ECRITURE.
                Dim eId As Integer = 0 'identifiant de fils
                Dim EcrDescriptionLib As String = String.Empty

                'correspondance de l'opertation avec sa bane
                codeEnrElementIndex = dvOperation.Find(codeOperation)


                ' A known operation code takes its ECR_LIBOPE label, any other takes "Autres".
                ' EcrDescriptionLib copies the label to the detail lines so they share the
                ' header's TYPE_EXTRAIT sort key.
                If codeEnrElementIndex <> -1 Then
                    drEcriture("TYPE_EXTRAIT") = dvOperation(codeEnrElementIndex).Item("ECR_LIBOPE")
                Else
                    drEcriture("TYPE_EXTRAIT") = "Autres"
                End If
                EcrDescriptionLib = drEcriture("TYPE_EXTRAIT").ToString


                ' Builds a DataTable.Select expression from file name, date, issuer, type, IBAN
                ' and notification ID, doubling single quotes so names containing an apostrophe
                ' stay valid. The date is compared through its culture-dependent ToString text.
                Dim filterStringBase As String = "NOM_FICHIER = '" & fi.Name.ToString.Replace("'", "''") & "'"
                If Not TurboDLL.General.IsEmpty(drEcriture("DATE_RELEVE"), True) Then
                    filterStringBase &= " AND DATE_RELEVE = '" & drEcriture("DATE_RELEVE").ToString & "'"
                End If
                If Not TurboDLL.General.IsEmpty(drEcriture("EMETEUR"), True) Then
                    filterStringBase &= " AND EMETEUR = '" & drEcriture("EMETEUR").ToString.Replace("'", "''") & "'"
                End If
                If Not TurboDLL.General.IsEmpty(drEcriture("TYPE_EXTRAIT"), True) AndAlso drEcriture("TYPE_EXTRAIT").ToString <> "Extrait Vide" Then
                    filterStringBase &= " AND TYPE_EXTRAIT = '" & drEcriture("TYPE_EXTRAIT").ToString.Replace("'", "''") & "'"
                End If
                If Not TurboDLL.General.IsEmpty(drEcriture("DOS_CB"), True) Then
                    filterStringBase &= " AND DOS_CB = '" & drEcriture("DOS_CB").ToString.Replace("'", "''") & "'"
                End If
                If Not TurboDLL.General.IsEmpty(drEcriture("ID_InfoCompl"), True) Then
                    filterStringBase &= " AND ID_InfoCompl = '" & drEcriture("ID_InfoCompl").ToString.Replace("'", "''") & "'"
                End If

                ' When a header with the same key exists, for example two entries with the same
                ' operation code on the same day for the same account, this header is dropped. Its
                ' detail lines are still added below and later sort under the existing header.
                ' indexReleve still advances.
                If tableDetailFichierInfoComplementaire_CAMT054.Select(filterStringBase).Length = 0 Then
                    tableDetailFichierInfoComplementaire_CAMT054.Rows.Add(drEcriture)
                End If
                ' Only the transactions of the first EntryDetails block become detail lines.
                If entry.NtryDtlsCollection.Count > 0 Then

                    Dim ntryDtls As TurboDLL.camt_054_001_02.EntryDetails1 = entry.NtryDtlsCollection(0)
                    For Each entrytransac As TurboDLL.camt_054_001_02.EntryTransaction2 In ntryDtls.TxDtlsCollection
                        Dim dettrans As TurboDLL.camt_054_001_02.EntryTransaction2 = entrytransac
                        ' drEcriture is reused for each new detail row; the header row was already
                        ' added or dropped.
                        drEcriture = tableDetailFichierInfoComplementaire_CAMT054.NewRow
                        drEcriture("CODE_ENREGISTREMENT") = "34"
                        drEcriture("CODE_OPERATION") = codeOperation
                        drEcriture("NOM_FICHIER") = fi.Name
                        drEcriture("EMETEUR") = libelleCompte
                        drEcriture("ECR_DATE2") = dateCreation


                        drEcriture("DOS_CB") = iban


                        drEcriture("DATE_RELEVE") = dateReleve


                        drEcriture("ID_RELEVE") = indexReleve
                        drEcriture("ID_ECRITURE") = eId
                        ' The debtor name is preferred, else the creditor name; VRJ files reverse
                        ' this choice further down.
                        drEcriture("ECR_DESTINATAIRE") = If(dettrans.RltdPties.Dbtr.Nm IsNot Nothing, dettrans.RltdPties.Dbtr.Nm, dettrans.RltdPties.Cdtr.Nm)
                        ' Value date of the entry, else the interbank settlement date of the
                        ' transaction, else DBNull. IIf evaluates every argument before choosing.
                        drEcriture("ECR_DATE1") = IIf(entry.ValDt.Dt = Nothing, IIf(dettrans.RltdDts.IntrBkSttlmDt = Nothing, DBNull.Value, dettrans.RltdDts.IntrBkSttlmDt), entry.ValDt.Dt)
                        ' Example: an entry of 150.00 with three transactions instructed at 50.00
                        ' gives three lines of 50.00. A zero instructed amount gives each line the
                        ' full 150.00.
                        drEcriture("ECR_MONTANT") = If(dettrans.AmtDtls.InstdAmt.Amt.Value <> Decimal.Zero, dettrans.AmtDtls.InstdAmt.Amt.Value, entry.Amt.Value)
                        drEcriture("ECR_MONNAIE") = entry.Amt.Ccy
                        drEcriture("ECR_LIBELLE2") = dettrans.Refs.EndToEndId

                        drEcriture("TYPE_EXTRAIT") = EcrDescriptionLib

                        drEcriture("NB_ECRITURES") = 1
                        drEcriture("STATUT") = entry.Sts
                        drEcriture("INFOS_ADD") = entry.AddtlNtryInf
                        drEcriture("MANDAT_REF") = If(dettrans.Refs Is Nothing, "", dettrans.Refs.MndtId)
                        drEcriture("INTEGRABLE") = True
                        drEcriture("ID_InfoCompl") = accountNotif.Id

                        ' For VRE files NOM_DEBITEUR becomes "BIC (bank name) " with empty parts
                        ' for missing values. It can still be replaced below by the sequence type
                        ' or by the recipient name.
                        If isVRE = True Then
                            drEcriture("NOM_DEBITEUR") = If(dettrans.RltdAgts.DbtrAgt.FinInstnId.BIC IsNot Nothing, dettrans.RltdAgts.DbtrAgt.FinInstnId.BIC, "") & " (" & If(dettrans.RltdAgts.DbtrAgt.FinInstnId.Nm IsNot Nothing, dettrans.RltdAgts.DbtrAgt.FinInstnId.Nm, "") & ") "
                            drEcriture("COMPTE_DEBITEUR") = If(dettrans.RltdPties.DbtrAcct.Id.IBAN IsNot Nothing, dettrans.RltdPties.DbtrAcct.Id.IBAN, "")
                        End If
                        If isVRJ = True Then
                            drEcriture("ECR_DESTINATAIRE") = If(dettrans.RltdPties.Cdtr.Nm IsNot Nothing, dettrans.RltdPties.Cdtr.Nm, dettrans.RltdPties.Dbtr.Nm)
                        End If
                        ' International VRE files take amount and currency from the instructed
                        ' amount and fall back to the entry's values.
                        If isVREIntl = True Then
                            drEcriture("ECR_MONTANT") = If(dettrans.AmtDtls.InstdAmt.Amt.Value <> Decimal.Zero, dettrans.AmtDtls.InstdAmt.Amt.Value, entry.Amt.Value)
                            drEcriture("ECR_MONNAIE") = If(dettrans.AmtDtls.InstdAmt.Amt.Ccy IsNot Nothing, dettrans.AmtDtls.InstdAmt.Amt.Ccy, entry.Amt.Ccy)
                            drEcriture("MONTANT_COMM_CREDITS") = If(dettrans.AmtDtls.InstdAmt.Amt.Value <> Decimal.Zero, entry.Amt.Value, dettrans.AmtDtls.InstdAmt.Amt.Value)
                            drEcriture("ORIGINAL_MESSAGE_ID") = If(dettrans.AmtDtls.InstdAmt.Amt.Ccy IsNot Nothing, entry.Amt.Ccy, dettrans.AmtDtls.InstdAmt.Amt.Ccy)
                        End If

                        ' First additional return information string, or "" when there is none.
                        ' statutADD can be Nothing when the transaction has no additional
                        ' information.
                        Dim statutMDT As String = If(dettrans.RtrInf IsNot Nothing AndAlso dettrans.RtrInf.AddtlInfCollection IsNot Nothing AndAlso dettrans.RtrInf.AddtlInfCollection.Count <> 0, dettrans.RtrInf.AddtlInfCollection(0).ToString, "")
                        Dim statutADD As String = dettrans.AddtlTxInf

                        ' Only a reject ("/RTYP/RJCT") whose additional information is exactly
                        ' "SQTP FRST" sets a mandate state. This value is what the first sorting
                        ' pass splits headers on.
                        drEcriture("ETAT_MANDAT") = If(statutMDT = "/RTYP/RJCT" AndAlso statutADD = "SQTP FRST", "Remise à l'état FRST", "")

                        If statutMDT IsNot Nothing Then
                            ' Return type is turned into "Rejet", "Retour" or an empty string.
                            drEcriture("NOM_CREANCIER") = IIf(statutMDT = "/RTYP/RJCT", "Rejet", IIf(statutMDT = "/RTYP/RTRN", "Retour", ""))
                        End If
                        ' "FRST","RCUR"
                        If statutADD IsNot Nothing Then
                            ' Checked in the order FRST, RCUR, FNAL. Example: "SQTP RCUR" gives
                            ' "RCUR"; text with none of the three gives "", and the next step
                            ' falls back to the recipient name.
                            drEcriture("NOM_DEBITEUR") = IIf(statutADD.Contains("FRST"), "FRST", IIf(statutADD.Contains("RCUR"), "RCUR", IIf(statutADD.Contains("FNAL"), "FNAL", "")))
                        End If
                        If TurboDLL.General.IsEmpty(drEcriture("NOM_DEBITEUR"), True) AndAlso Not TurboDLL.General.IsEmpty(drEcriture("ECR_DESTINATAIRE"), True) Then
                            drEcriture("NOM_DEBITEUR") = drEcriture("ECR_DESTINATAIRE")
                        End If

                        drEcriture("TYPE_ID") = "RETOUR_SEPA"
                        ' recup motif de rejet dans collection motif 
                        If dvMotifRejet IsNot Nothing AndAlso dettrans.RtrInf IsNot Nothing AndAlso dettrans.RtrInf.Rsn IsNot Nothing Then
                            ' Retrait de suffix de rejet dans certaines banques, ici codes iso de type "0000060" 
                            If Not IsNothing(dettrans.RtrInf.Rsn.Cd) AndAlso dettrans.RtrInf.Rsn.Cd.StartsWith("00") AndAlso dettrans.RtrInf.Rsn.Cd.Length = 4 Then
                                dettrans.RtrInf.Rsn.Cd = Right(dettrans.RtrInf.Rsn.Cd, 2)
                            End If
                            ' Looks up Cd, or Prtry when Cd is Nothing. A match gives "label
                            ' (code)"; no match gives Prtry when it is non-empty, else Cd.
                            indexMotifRejet = dvMotifRejet.Find(If(dettrans.RtrInf.Rsn.Cd IsNot Nothing, dettrans.RtrInf.Rsn.Cd, dettrans.RtrInf.Rsn.Prtry))
                            If indexMotifRejet <> -1 Then
                                drEcriture("ECR_MOTIF_REJET") = dvMotifRejet(indexMotifRejet).Item("ECR_LIBMOTIF").ToString & " (" & dvMotifRejet(indexMotifRejet).Item("ECR_MOTIF_REJET").ToString & ")"
                            Else
                                If Not TurboDLL.General.IsEmpty(dettrans.RtrInf.Rsn.Prtry, True) Then
                                    drEcriture("ECR_MOTIF_REJET") = dettrans.RtrInf.Rsn.Prtry
                                Else
                                    drEcriture("ECR_MOTIF_REJET") = dettrans.RtrInf.Rsn.Cd
                                End If
                            End If
                        End If

                        ' A debit entry shows the debtor account IBAN, any other the creditor
                        ' account IBAN.
                        drEcriture("ECR_LIBELLE3") = If(isDebit, dettrans.RltdPties.DbtrAcct.Id.IBAN, dettrans.RltdPties.CdtrAcct.Id.IBAN)
                        drEcriture("ECR_LIBELLE1") = ""
                        ' Unstructured remittance lines are joined with no separator, so "ABC" and
                        ' "DEF" give "ABCDEF".
                        For Each entryunstr As String In dettrans.RmtInf.UstrdCollection
                            drEcriture("ECR_LIBELLE1") = TransformeCStr(drEcriture("ECR_LIBELLE1"), , True) & entryunstr
                        Next
                        tableDetailFichierInfoComplementaire_CAMT054.Rows.Add(drEcriture)

                        dettrans = Nothing
                        eId += 1
                    Next
                    ntryDtls = Nothing
                End If
                ' One statement number per entry, whether or not its header was kept.
                indexReleve += 1
            Next
        Next


        ' If a step below throws, the error is logged. Once dvAAC has been created, the table is
        ' still merged in whatever state it reached.
        Dim dvAAC As DataView = Nothing
        Try

            ' Tri du DataView.
            dvAAC = New DataView(tableDetailFichierInfoComplementaire_CAMT054)
            ' The passes below rely on each "31" header coming before its "34" lines. The header
            ' shares the date, issuer, notification and type of its lines and sorts first through
            ' its empty ETAT_MANDAT and its CODE_ENREGISTREMENT.
            dvAAC.Sort = "DATE_RELEVE DESC, EMETEUR ASC, ID_InfoCompl ASC, TYPE_EXTRAIT DESC, ETAT_MANDAT ASC, CODE_ENREGISTREMENT ASC"

            Dim dateSavePrec As String = String.Empty, dateSave As String = String.Empty
            Dim etatMandSavePrec As String = String.Empty


            Dim numReleve As Integer = -1

            Dim typeSave As String = String.Empty
            Dim typeSavePrec As String = String.Empty
            Dim etatMandSave As String = Nothing

            Dim typeRejet As New Hashtable
            Dim cptEcrFils As Integer = 0
            Dim drSaveHead As DataRow = Nothing
            Dim entetesCopies As New System.Collections.Generic.List(Of DataRow)


            ' First pass: remembers the last header and the mandate state of its first line. When
            ' a later line under that header has another state, a copy of the header with that
            ' state is queued. Example: lines "", "", "Remise à l'état FRST" queue one copy.
            ' Copies are added only after the loop, because the live sorted view would reorder
            ' rows during the walk.
            For i As Integer = 0 To dvAAC.Count - 1

                If dvAAC(i).Item("CODE_ENREGISTREMENT").ToString = "31" Then
                    drSaveHead = dvAAC(i).Row
                    etatMandSavePrec = Nothing
                    Continue For

                Else  'verifier cet element si il n'est pas present ajouté le, 
                    ' Each detail row built above has ETAT_MANDAT set, empty for placeholders and
                    ' ordinary lines.
                    etatMandSave = dvAAC(i).Item("ETAT_MANDAT")
                    If etatMandSavePrec Is Nothing Then
                        etatMandSavePrec = etatMandSave

                    End If
                    If etatMandSavePrec <> etatMandSave Then

                        Dim drCopie As DataRow = dvAAC.Table.NewRow
                        drCopie.ItemArray = drSaveHead.ItemArray
                        drCopie("ETAT_MANDAT") = etatMandSave
                        entetesCopies.Add(drCopie)
                        etatMandSavePrec = etatMandSave

                    End If

                End If

            Next


            ' The DataView follows its table, so each added copy takes its sorted place just
            ' before the lines having its mandate state.
            For Each drCopie As DataRow In entetesCopies
                dvAAC.Table.Rows.Add(drCopie)
            Next

            Dim numReleveEcr As Integer = -1

            Dim numRowHead As Integer = 0

            Dim cmptEcr As Integer = 0

            ' Second pass: each header starts a new statement number, which every following row
            ' takes as ID_RELEVE. Each header's count and total are rebuilt from its lines.
            ' Example: a header followed by lines of 10.50 and 4.50 gets MONTANT_TOTAL 15 and
            ' NB_ECRITURES 2. Lines typed "Extrait Vide" are not counted.
            For i As Integer = 0 To dvAAC.Count - 1
                Select Case dvAAC(i).Item("CODE_ENREGISTREMENT").ToString
                    Case "31"
                        numReleveEcr += 1
                        numRowHead = i

                        dvAAC(numRowHead).Item("NB_ECRITURES") = 0
                        dvAAC(numRowHead).Item("MONTANT_TOTAL") = 0D

                    Case "34"
                        If Not TurboDLL.General.IsEmpty(dvAAC(i).Item("TYPE_EXTRAIT"), True) AndAlso dvAAC(i).Item("TYPE_EXTRAIT").ToString <> "Extrait Vide" Then

                            cmptEcr += 1

                            ' The sum is computed as Double from the stored column values, then
                            ' written back to the header.
                            dvAAC(numRowHead).Item("MONTANT_TOTAL") = Double.Parse(dvAAC(numRowHead).Item("MONTANT_TOTAL")) + Double.Parse(dvAAC(i).Item("ECR_MONTANT"))
                            dvAAC(numRowHead).Item("NB_ECRITURES") = Integer.Parse(dvAAC(numRowHead).Item("NB_ECRITURES")) + 1

                        End If
                End Select
                dvAAC(i).Item("ID_RELEVE") = numReleveEcr


            Next
            ' Total of counted detail lines in the file, written only to the first row of the
            ' sorted view.
            dvAAC.Item(0).Item("NB_EXTRAITS_FICHIER") = cmptEcr

            typeSavePrec = String.Empty

        Catch ex As Exception
            ' The error is logged with its message and stack trace and not rethrown, so the caller
            ' continues.
            AddErreurSev2ToLog("RelevesAnalyseCAMT054 > Erreur lors du tri des enregistrements lors du remplissage de TableDetailFichierInfoComplementaire : " & ex.Message & ex.StackTrace)
        End Try



        If dvAAC IsNot Nothing Then
            ' Appends the sorted and renumbered rows of this file to the shared table.
            TableDetailFichierInfoComplementaire.Merge(dvAAC.ToTable())
        End If


    End Sub


#End Region
#Region "Releves"


#End Region

End Module
