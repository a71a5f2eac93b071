' Resolves the recipient (DESTINATAIRE) and the bank account (DOMICILIATION_DESTINATAIRE) for a
' direct-debit transaction, and creates the recipient, the bank (BANQUE) and the account when they
' are missing. It returns the recipient's ID_DEST and passes the account's DOD_CODE back through a
' ByRef parameter. Every step has two paths, chosen by gblnModeSansAcces: in memory mode it reads
' preloaded tables through the Recuperer...Memoire helpers and queues SQL with
' AddRequeteTransaction; otherwise it queries ModuleSEPADebitDirect.BDD and runs writes at once
' with ExecuterRequete. The steps always run in this order: find the recipient, create it if
' needed, resolve the bank, read the branch label, then either overwrite the single existing
' account and amend its mandates or insert a new account. Progress and errors go to
' transactionCourante.Messages, -1 means the transaction is rejected, and EchapperApostrophes
' doubles single quotes in the recipient, bank and account values placed in SQL literals.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports TurboDLL.TraductionTexte


Imports TurboDLL.PaiementXML
Imports TurboDLL.BaseDeDonnees

Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class Pivot
    Implements IDisposable

#Region "Fonctions"

    ''' <summary>
    ''' Returns ID_DEST of the matched or newly created recipient, or -1 in two cases: the recipient
    ''' code belongs to another company name while matching by code, or the BIC is unknown to the
    ''' SWIFT reference. intDodCode receives the DOD_CODE of the account that was matched,
    ''' overwritten or inserted. An early Return from the lookup loops skips every creation step, so
    ''' a recipient whose account already carries the transaction IBAN only costs reads. When both
    ''' are created, the DESTINATAIRE insert must come before the account insert, because the
    ''' account uses the ID read back right after the first insert.
    ''' </summary>
    Public Function CheckExistenceDestinataire(ByRef tr As TransactionInformation, ByRef intDodCode As Int32) As Int32
        Dim strComputedIdDest As String = Nothing
        ' Both INI switches are Nullable, read only on the first call and then cached for the run.
        ' The stored value must be exactly "TRUE", which is also the default when the key is
        ' absent, so "true" or "1" turns the check off.
        If Not gblnCheckPositionSur20.HasValue Then
            gblnCheckPositionSur20 = GestionDesFichiersIni.LireFichierINI(Application.StartupPath + "\bpeuro.ini", "GENERAL", "CHECK20POSITIONS", "TRUE") = "TRUE"
        End If
        If Not gblnCheckCoherenceRaisonSociale.HasValue Then
            gblnCheckCoherenceRaisonSociale = GestionDesFichiersIni.LireFichierINI(Application.StartupPath + "\bpeuro.ini", "GENERAL", "CheckCoherenceRaisonSociale", "TRUE") = "TRUE"
        End If

        ' Memory mode: lookups run against preloaded tables, and the writes below are queued
        ' instead of executed.
        If gblnModeSansAcces Then
            Dim rowsDestinataires() As DataRowView
            'on tente de retrouver le destinataire par son RIB si l'option gblnRapprocherRUMUniquementAvecCompteBancaire = TRUE
            If gblnRapprocherRUMUniquementAvecCompteBancaire Then
                ' With gblnRapprocherRUMUniquementAvecCompteBancaire set, the recipient is found
                ' by account rather than by code: the joined view is searched on the upper-cased
                ' IBAN.
                rowsDestinataires = RecupererDonneesTabDataRowMemoire(New Object() {tr.DomiciliationBancaireDestinataire.IBAN.ToUpper}, New String() {"DOD_IBAN"}, ListeBDDMemoire.SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE)
                If Not (IsNothing(rowsDestinataires)) Then
                    For Each row As DataRowView In rowsDestinataires
                        ' Names are compared without regard to case, on their first 20 characters
                        ' after trimming. The reject inside needs the IBAN-matching flag to be
                        ' off, so in this branch a differing name never returns -1 and the row is
                        ' still used.
                        If gblnCheckCoherenceRaisonSociale AndAlso String.Compare(TurboDLL.General.CutString(CType(row("DEST_RS"), String), 20).Trim, TurboDLL.General.CutString(tr.Destinataire.Nom, 20).Trim, True) <> 0 Then
                            If Not gblnRapprocherRUMUniquementAvecCompteBancaire AndAlso Not (gblnCheckCoherenceRaisonSociale Is Nothing) Then
                                transactionCourante.Messages.Add("Le code destinataire '" & tr.Destinataire.Code & "' existe déjà, mais il est rattaché à une raison sociale différente : '" & row.Row("DEST_RS") & "'.")
                                Return -1
                            End If
                        End If
                        ' The ID is recorded before the IBAN test, so a recipient found here is
                        ' not recreated later even if no row returns.
                        strComputedIdDest = row("DOMICILIATION_DESTINATAIRE.ID_DEST")
                        If row("DOD_IBAN") = tr.DomiciliationBancaireDestinataire.IBAN.ToUpper Then
                            intDodCode = row("DOD_CODE")
                            Return row("DOMICILIATION_DESTINATAIRE.ID_DEST")
                        End If
                    Next
                Else
                    'PROD 1110 (Gérer le cas ou le c'est possible d'avoir un même RUM pour plusieurs comptes bancaires)
                    Dim dr As DataRowView = RecupererDonneesDataRowMemoire(New Object() {tr.Destinataire.Code}, New String() {"DEST_CODE"}, ListeBDDMemoire.SDD_DESTINATAIRE)
                    ' No account carries this IBAN, so the lookup falls back to the recipient
                    ' code; an existing recipient then gets a new account instead of a duplicate
                    ' recipient.
                    If Not IsNothing(dr) Then
                        strComputedIdDest = dr("ID_DEST")
                    End If
                End If
            Else
                ' Default matching by recipient code. The LEFT JOIN yields one row per account of
                ' that recipient, or one row with null account columns if it has none.
                rowsDestinataires = RecupererDonneesTabDataRowMemoire(New Object() {tr.Destinataire.Code}, New String() {"DEST_CODE"}, ListeBDDMemoire.SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE)
                'verify if the dest code exist on 20
                If IsNothing(rowsDestinataires) AndAlso tr.Destinataire.Code.Length > 20 AndAlso gblnCheckPositionSur20 = True Then
                    ' Example: a 25-character code that is not found as is gets retried after
                    ' CutString shortens it to 20 positions and it is trimmed, for recipients
                    ' stored under the shorter code. Codes of 20 characters or fewer get no retry.
                    rowsDestinataires = RecupererDonneesTabDataRowMemoire(New Object() {TurboDLL.General.CutString(tr.Destinataire.Code, 20).Trim}, New String() {"DEST_CODE"}, ListeBDDMemoire.SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE)
                End If
                If Not (IsNothing(rowsDestinataires)) Then
                    For Each row As DataRowView In rowsDestinataires
                        ' Here the IBAN-matching flag is off, so a name that differs in its first
                        ' 20 characters rejects the transaction with -1 before any row is used.
                        If gblnCheckCoherenceRaisonSociale AndAlso String.Compare(TurboDLL.General.CutString(CType(row("DEST_RS"), String), 20).Trim, TurboDLL.General.CutString(tr.Destinataire.Nom, 20).Trim, True) <> 0 Then
                            If Not gblnRapprocherRUMUniquementAvecCompteBancaire AndAlso gblnCheckCoherenceRaisonSociale IsNot Nothing Then
                                transactionCourante.Messages.Add("Le code destinataire '" & tr.Destinataire.Code & "' existe déjà, mais il est rattaché à une raison sociale différente : '" & row.Row("DEST_RS") & "'.")
                                Return -1
                            End If
                        End If
                        ' A null joined ID means the recipient has no account yet. Its ID is read
                        ' from SDD_DESTINATAIRE using the row's own code, which may be the
                        ' 20-position form, and the loop moves on; the account is then added at
                        ' DestNotFound.
                        If IsDBNull(row("DOMICILIATION_DESTINATAIRE.ID_DEST")) Then
                            Dim drDest As DataRowView = RecupererDonneesDataRowMemoire(New Object() {row("DEST_CODE")}, New String() {"DEST_CODE"}, ListeBDDMemoire.SDD_DESTINATAIRE)
                            If Not IsNothing(drDest) Then
                                strComputedIdDest = drDest("ID_DEST")
                            End If
                            Continue For
                        End If
                        strComputedIdDest = row("DOMICILIATION_DESTINATAIRE.ID_DEST")
                        ' Only a row whose stored IBAN equals the upper-cased transaction IBAN
                        ' ends the search. Other accounts of the same recipient leave
                        ' strComputedIdDest set for the update or insert steps.
                        If row("DOD_IBAN") = tr.DomiciliationBancaireDestinataire.IBAN.ToUpper Then
                            intDodCode = row("DOD_CODE")
                            Return row("DOMICILIATION_DESTINATAIRE.ID_DEST")
                        End If
                    Next
                End If
            End If
        ElseIf Not gblnModeSansAcces Then
            ' Direct mode runs the same search through SQL. Both queries return ID_DEST, DOD_CODE,
            ' DEST_RS and DOD_IBAN, so the loop below serves either one.
            Dim TableDestinataires As DataTable
            'on tente de retrouver le destinataire par son RIB si l'option gblnRapprocherRUMUniquementAvecCompteBancaire = TRUE
            If gblnRapprocherRUMUniquementAvecCompteBancaire Then
                ' Matching by account number. ID_DEST is taken from the DOMICILIATION side, which
                ' is filled on every returned row because the WHERE clause needs a joined
                ' DOD_IBAN.
                TableDestinataires = RecupererDonneesBase("SELECT DOMICILIATION_DESTINATAIRE.ID_DEST, DOD_CODE, DEST_RS, DOD_IBAN FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) WHERE DOD_IBAN = '" & EchapperApostrophes(tr.DomiciliationBancaireDestinataire.IBAN) & "'", ModuleSEPADebitDirect.BDD, True)
            Else
                ' Matching by recipient code. ID_DEST comes from DESTINATAIRE, so a recipient
                ' without any account still yields its ID.
                TableDestinataires = RecupererDonneesBase("SELECT DESTINATAIRE.ID_DEST, DOD_CODE, DEST_RS, DOD_IBAN FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) WHERE DEST_CODE = '" & EchapperApostrophes(tr.Destinataire.Code) & "'", ModuleSEPADebitDirect.BDD, True)
                'verify if the dest code exist on 20
                If TableDestinataires IsNot Nothing AndAlso TableDestinataires.Rows.Count = 0 AndAlso tr.Destinataire.Code.Length > 20 AndAlso gblnCheckPositionSur20 = True Then
                    ' The 20-position retry runs only when the full code returned an empty table
                    ' (not Nothing) and the code is longer than 20 characters.
                    TableDestinataires = RecupererDonneesBase("SELECT DESTINATAIRE.ID_DEST, DOD_CODE, DEST_RS, DOD_IBAN FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) WHERE DEST_CODE = '" & EchapperApostrophes(TurboDLL.General.CutString(tr.Destinataire.Code, 20).Trim) & "'", ModuleSEPADebitDirect.BDD, True)
                End If
            End If
            ' When there are no rows at all, the Else branch below decides whether the recipient
            ' can still be found by code.
            If Not IsNothing(TableDestinataires) AndAlso TableDestinataires.Rows.Count > 0 Then
                ' Several rows come from several accounts, or from one IBAN shared by several
                ' recipients. In that case only rows whose name matches the transaction count.
                Dim hasMultipleResults As Boolean = (TableDestinataires.Rows.Count > 1)
                Dim hasSameRsMultipleResults As Boolean = False
                Dim currentDestDr As DataRow = Nothing
                For Each row As Data.DataRow In TableDestinataires.Rows
                    currentDestDr = row
                    ' The name-mismatch reject only applies when matching by code. When matching
                    ' by IBAN, a foreign name is tolerated and handled by the multi-row filter
                    ' below.
                    If gblnCheckCoherenceRaisonSociale AndAlso String.Compare(TurboDLL.General.CutString(CType(row("DEST_RS"), String), 20).Trim, TurboDLL.General.CutString(tr.Destinataire.Nom, 20).Trim, True) <> 0 Then
                        If Not gblnRapprocherRUMUniquementAvecCompteBancaire AndAlso gblnCheckCoherenceRaisonSociale IsNot Nothing Then
                            transactionCourante.Messages.Add("Le code destinataire '" & tr.Destinataire.Code & "' existe déjà, mais il est rattaché à une raison sociale différente : '" & row.Item("DEST_RS") & "'.")
                            Return -1
                        End If
                    End If
                    ' Example, matching by IBAN: two rows for one IBAN, named "ALPHA" and "BETA",
                    ' and a transaction named "beta". The ALPHA row is skipped; the BETA row sets
                    ' hasSameRsMultipleResults and is returned if its IBAN matches.
                    If hasMultipleResults = True Then
                        If CBool(String.Compare(TurboDLL.General.CutString(CType(row("DEST_RS"), String), 20).Trim, TurboDLL.General.CutString(tr.Destinataire.Nom, 20).Trim, True) = 0) Then
                            hasSameRsMultipleResults = True
                        Else
                            Continue For
                        End If
                    End If
                    ' The ID is recorded from each row that passes the filters, so a recipient
                    ' found only through rows with other IBANs is reused rather than recreated.
                    If Not IsDBNull(row("ID_DEST")) Then
                        strComputedIdDest = row("ID_DEST")
                        ' DOD_IBAN is null for a recipient without accounts. It is tested before
                        ' the comparison, so such rows only record the ID.
                        If Not IsDBNull(row.Item("DOD_IBAN")) AndAlso CBool(row.Item("DOD_IBAN") = tr.DomiciliationBancaireDestinataire.IBAN.ToUpper) Then
                            intDodCode = row("DOD_CODE")
                            Return row("ID_DEST")
                        End If
                    End If
                Next
                ' Fallback when several rows exist but none had the transaction's name: every row
                ' was skipped by the filter and nothing was recorded, so the last row read is
                ' taken if its IBAN matches.
                If hasMultipleResults = True AndAlso hasSameRsMultipleResults = False AndAlso CBool(currentDestDr("DOD_IBAN") = tr.DomiciliationBancaireDestinataire.IBAN.ToUpper) Then
                    intDodCode = currentDestDr("DOD_CODE")
                    Return currentDestDr("ID_DEST")
                End If
            Else
                'PROD 1110 (Gérer le cas ou le c'est possible d'avoir un même RUM pour plusieurs comptes bancaires)
                If gblnRapprocherRUMUniquementAvecCompteBancaire Then
                    ' Matching by IBAN found nothing, so the recipient is looked up by code, with
                    ' the same 20-position retry, and an existing recipient gets a new account.
                    ' With code matching, an empty result already means the recipient is missing.
                    Dim destDr As DataRow = RecupererDonneesDataRow("SELECT ID_DEST FROM DESTINATAIRE WHERE DEST_CODE = '" & EchapperApostrophes(tr.Destinataire.Code) & "'", ModuleSEPADebitDirect.BDD, Nothing, False)
                    'verify if the dest code exist on 20
                    If destDr Is Nothing AndAlso tr.Destinataire.Code.Length > 20 AndAlso gblnCheckPositionSur20 = True Then
                        destDr = RecupererDonneesDataRow("SELECT ID_DEST FROM DESTINATAIRE WHERE DEST_CODE = '" & EchapperApostrophes(TurboDLL.General.CutString(tr.Destinataire.Code, 20).Trim) & "'", ModuleSEPADebitDirect.BDD, Nothing, False)
                    End If
                    If Not destDr Is Nothing Then
                        strComputedIdDest = CStr(destDr("ID_DEST"))
                    End If
                End If
            End If
        End If

        ' No path found a recipient, so one is created with country 'FR'.
        If TurboDLL.General.IsEmpty(strComputedIdDest, True) Then
            'on ajoute le destinataire dans la BD
            transactionCourante.Messages.Add("Le code destinataire '" & tr.Destinataire.Code & "' n'existe pas. Création du destinataire.")
            If Not gblnModeSansAcces Then
                ' The insert runs at once in direct mode and is queued in memory mode; in both
                ' cases the new ID is read back with RecupererDonneeIdDernierChampInserer.
                ExecuterRequete("INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_CODEPAYS) VALUES ('" & EchapperApostrophes(tr.Destinataire.Code) & "','" & EchapperApostrophes(tr.Destinataire.Nom) & "','FR')", ModuleSEPADebitDirect.BDD, True, Nothing, Not gblnModeSansAcces)
            Else
                AddRequeteTransaction("INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_CODEPAYS) VALUES ('" & EchapperApostrophes(tr.Destinataire.Code) & "','" & EchapperApostrophes(tr.Destinataire.Nom) & "','FR')", ModuleSEPADebitDirect.BDD, True, "")
            End If

            If gblnModeSansAcces Then
                ' The memory copy stops later transactions in the run from creating this recipient
                ' again; it stores NumeroContact as DEST_CODE. If the memory insert fails, the
                ' whole table is purged.
                If Not InsertionDonneesMemoire(New String() {"ID_DEST", "DEST_CODE", "DEST_RS", "DEST_CODEPAYS"}, New Object() {RecupererDonneeIdDernierChampInserer(ModuleSEPADebitDirect.BDD), tr.Destinataire.NumeroContact, tr.Destinataire.Nom, "FR"}, ListeBDDMemoire.SDD_DESTINATAIRE) Then
                    BaseDeDonnees.PurgeBddMemoire(ListeBDDMemoire.SDD_DESTINATAIRE)
                End If
            End If
            ' The ID is read again after the insert in either mode and becomes the recipient ID
            ' for the rest of the method.
            strComputedIdDest = RecupererDonneeIdDernierChampInserer(ModuleSEPADebitDirect.BDD)
        End If

        ' Logged on every path that reaches this point, since getting here means no existing
        ' account carried the transaction IBAN.
        transactionCourante.Messages.Add("L'IBAN '" & tr.DomiciliationBancaireDestinataire.IBAN & "' n'existe pas pour le destinataire '" & tr.Destinataire.Nom & "'")

        ' Every branch below either sets bqeId or returns -1, so the later SQL never receives this
        ' initial -1.
        Dim bqeId As Int32 = -1
        If gblnModeSansAcces Then
            ' The bank is looked up in SDD_BANQUE by upper-cased BIC; its ID comes back as text
            ' and is converted.
            Dim strIdBanque As String = RecupererDonneeChampMemoire(ListeBDDMemoire.SDD_BANQUE, "ID_BANQUE", New Object() {tr.DomiciliationBancaireDestinataire.BIC.ToUpper}, New String() {"BQE_BIC"})
            If Not strIdBanque Is Nothing Then
                bqeId = CInt(strIdBanque)
            Else
                transactionCourante.Messages.Add("La banque '" & tr.DomiciliationBancaireDestinataire.BIC & "' n'existe pas. Création de la banque.")
                ' The SWIFT reference stores encrypted codes, so the BIC goes through Crypter
                ' before the lookup. IbanBicCode is tried first, then UniqueBicCode.
                strIdBanque = RecupererDonneeChampMemoire(ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque, "InstitutionName", New Object() {TurboDLL.General.Crypter(tr.DomiciliationBancaireDestinataire.BIC.ToUpper)}, New String() {"IbanBicCode"})
                If strIdBanque Is Nothing Then
                    strIdBanque = RecupererDonneeChampMemoire(ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque, "InstitutionName", New Object() {TurboDLL.General.Crypter(tr.DomiciliationBancaireDestinataire.BIC.ToUpper)}, New String() {"UniqueBicCode"})
                    If strIdBanque Is Nothing Then
                        transactionCourante.Messages.Add("Le code bic '" & tr.DomiciliationBancaireDestinataire.BIC & "' est introuvable dans le référentiel.")
                        ' A BIC missing from both columns stops the transaction with -1, after any
                        ' recipient insert above has already been issued.
                        Return -1
                    End If
                End If
                ' InstitutionName comes back encrypted and is decrypted before it is used as the
                ' bank name.
                strIdBanque = TurboDLL.General.DeCrypter(strIdBanque)
                ' BQE_NOM is the institution name cut to 57 characters, then " - ", then ten IBAN
                ' characters starting at index 4, right after the country code and check digits.
                ' The IBAN must therefore be at least 14 characters long, or Substring throws.
                AddRequeteTransaction("INSERT INTO BANQUE (BQE_CODEPAYS,BQE_NOM, BQE_BIC) VALUES ('FR','" & EchapperApostrophes(TurboDLL.General.CutString(strIdBanque, 57) & " - " & tr.DomiciliationBancaireDestinataire.IBAN.Substring(4, 10)) & "','" & EchapperApostrophes(tr.DomiciliationBancaireDestinataire.BIC) & "')", ListeModule.ModuleSEPADebitDirect.BDD, True, "")
                ' The new ID is read right after the queued insert. The same name and BIC are then
                ' copied into SDD_BANQUE, so a later transaction with this BIC finds the bank in
                ' memory.
                bqeId = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSEPADebitDirect.BDD)
                If gblnModeSansAcces Then
                    If Not InsertionDonneesMemoire(New String() {"ID_BANQUE", "BQE_CODEPAYS", "BQE_NOM", "BQE_BIC"}, New Object() {bqeId, "FR", TurboDLL.General.CutString(strIdBanque, 57) & " - " & tr.DomiciliationBancaireDestinataire.IBAN.Substring(4, 10), tr.DomiciliationBancaireDestinataire.BIC}, ListeBDDMemoire.SDD_BANQUE) Then
                        BaseDeDonnees.PurgeBddMemoire(ListeBDDMemoire.SDD_BANQUE)
                    End If
                End If
            End If
        ElseIf Not gblnModeSansAcces Then
            ' Direct mode runs the same lookup through SQL on BANQUE.BQE_BIC.
            Dim valReq As String = RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "BANQUE", "ID_BANQUE", "BQE_BIC = '" & EchapperApostrophes(tr.DomiciliationBancaireDestinataire.BIC.ToUpper) & "'")
            If Not valReq Is Nothing Then
                bqeId = CInt(valReq)
            Else
                transactionCourante.Messages.Add("La banque '" & tr.DomiciliationBancaireDestinataire.BIC & "' n'existe pas. Création de la banque.")
                ' A single query tests both reference columns with OR, against the
                ' SWIFT_BICPlusIBAN database rather than the module's own.
                Dim drBQE As DataRow = RecupererDonneesDataRow("SELECT InstitutionName FROM BANQUE WHERE IbanBicCode = '" & TurboDLL.General.Crypter(tr.DomiciliationBancaireDestinataire.BIC.ToUpper) & "' OR UniqueBicCode = '" & TurboDLL.General.Crypter(tr.DomiciliationBancaireDestinataire.BIC.ToUpper) & "'", ListeBDD.SWIFT_BICPlusIBAN, Nothing, True)
                If drBQE Is Nothing Then
                    transactionCourante.Messages.Add("Le code bic '" & tr.DomiciliationBancaireDestinataire.BIC & "' est introuvable dans le référentiel.")
                    Return -1
                End If
                ' Column 0 is the only selected field, InstitutionName, and is decrypted as in
                ' memory mode.
                valReq = TurboDLL.General.DeCrypter(CStr(drBQE(0)))
                ' BQE_NOM is built the same way as in memory mode, but the insert runs
                ' immediately.
                ExecuterRequete("INSERT INTO BANQUE (BQE_CODEPAYS,BQE_NOM, BQE_BIC) VALUES ('FR','" & EchapperApostrophes(TurboDLL.General.CutString(valReq, 57) & " - " & tr.DomiciliationBancaireDestinataire.IBAN.Substring(4, 10)) & "','" & EchapperApostrophes(tr.DomiciliationBancaireDestinataire.BIC) & "')", ModuleSEPADebitDirect.BDD, True, Nothing, True)
                bqeId = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModuleSEPADebitDirect.BDD)
            End If
        End If


        'PROD-867 - champs BQE_NOM de la table BANQUE doit etre limite a 60 caracteres (a trimer :  - !!! + les 10 derniers caracteres de l iban))
        Dim libelle2_agence As String = ""

        If gblnModeSansAcces Then
            ' The branch label is keyed by the bank code and branch code taken from the IBAN after
            ' its first four characters (the RIB part of a French IBAN). Both codes are encrypted
            ' to match the stored keys.
            libelle2_agence = CStr(RecupererDonneeChampMemoire(ListeBDDMemoire.BANQUE_AGENCE, "LIBELLE2_AGENCE", New Object() {TurboDLL.General.Crypter(TurboDLL.General.GetCodeBanqueFromRIB(tr.DomiciliationBancaireDestinataire.IBAN.Substring(4))), TurboDLL.General.Crypter(TurboDLL.General.GetCodeGuichetFromRIB(tr.DomiciliationBancaireDestinataire.IBAN.Substring(4)))}, New String() {"code_banque", "code_agence"}))
            ' A missing label becomes a single space, not an empty string, so DOD_AGENCE is
            ' written as ' '.
            If libelle2_agence Is Nothing Then
                libelle2_agence = " "
            Else
                libelle2_agence = TurboDLL.General.DeCrypter(libelle2_agence)
            End If
        ElseIf Not gblnModeSansAcces Then
            'on récupere le libelle2_agence de la banque
            libelle2_agence = CStr(RecupererDonneeChamp(ListeBDD.BPBQUEAG, "AGENCE", "LIBELLE2_AGENCE", "CODE_BANQUE = '" & TurboDLL.General.Crypter(TurboDLL.General.GetCodeBanqueFromRIB(tr.DomiciliationBancaireDestinataire.IBAN.Substring(4))) & "' AND " & "CODE_AGENCE = '" & TurboDLL.General.Crypter(TurboDLL.General.GetCodeGuichetFromRIB(tr.DomiciliationBancaireDestinataire.IBAN.Substring(4))) & "'"))
            ' Same lookup against the AGENCE table of the BPBQUEAG database, with the same
            ' encrypted keys and the same single-space default.
            If libelle2_agence Is Nothing Then
                libelle2_agence = " "
            Else
                libelle2_agence = TurboDLL.General.DeCrypter(libelle2_agence)
            End If
        End If

        ' Mode 1 lets a recipient with exactly one account have that account replaced by the new
        ' IBAN. Any other mode, and any case not returned below, adds a new account at
        ' DestNotFound.
        If _intModeGestionCompteDest = 1 Then  'mise a jour du compte destinataire
            If gblnModeSansAcces Then
                ' All accounts of the resolved recipient are read; their count decides between
                ' adding an account and replacing one.
                Dim rowsDomicil As DataRowView() = RecupererDonneesBaseMemoire(New Object() {strComputedIdDest}, New String() {"ID_DEST"}, ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE, True)
                ' With several accounts there is no single one to replace, so a new account is
                ' added.
                If rowsDomicil.Length > 1 Then
                    transactionCourante.Messages.Add("Le destinataire a plusieurs comptes. Le nouveau compte sera ajouté.")
                    GoTo DestNotFound
                ElseIf rowsDomicil.Length = 1 AndAlso rowsDomicil(0)("DOD_IBAN") <> tr.DomiciliationBancaireDestinataire.IBAN.ToUpper Then
                    ' Exactly one account, with another IBAN. Its mandates are fetched by DOD_CODE
                    ' before the account is overwritten, because the amendment needs the old IBAN
                    ' and bank.
                    Dim rowsMandat() As DataRowView = RecupererDonneesTabDataRowMemoire(New Object() {rowsDomicil(0)("DOD_CODE")}, New String() {"DOD_CODE"}, ListeBDDMemoire.SDD_MANDAT)

                    ' Only the first mandate's reference appears in the message, even when several
                    ' mandates are attached.
                    transactionCourante.Messages.Add("Modification du compte pour ce destinataire " & If(rowsMandat Is Nothing OrElse rowsMandat.Length = 0, ".", "(Amendement du mandat '" & TurboDLL.General.TransformeCStr(rowsMandat(0)("MANDAT_REF")) & "')"))
                    ' The old IBAN and bank ID are captured here, before the memory update below
                    ' replaces them.
                    Dim oldDodIban As String = rowsDomicil(0)("DOD_IBAN")
                    Dim oldIdBanque As Int32 = rowsDomicil(0)("ID_BANQUE")
                    ' The SQL update is queued, and both memory tables holding the account are
                    ' patched with the same values so they stay consistent with each other.
                    AddRequeteTransaction(String.Format("UPDATE DOMICILIATION_DESTINATAIRE SET DOD_AGENCE = '{0}', ID_BANQUE = {1}, DOD_IBAN = '{2}' WHERE DOD_CODE = {3}", EchapperApostrophes(libelle2_agence), bqeId, EchapperApostrophes(tr.DomiciliationBancaireDestinataire.IBAN.ToUpper), rowsDomicil(0)("DOD_CODE")), ModuleSEPADebitDirect.BDD, True, "")
                    UpdateDonneesMemoire(New Object() {rowsDomicil(0)("DOD_CODE")}, New String() {"DOD_CODE"}, New String() {"DOD_AGENCE", "ID_BANQUE", "DOD_IBAN"}, New Object() {libelle2_agence, bqeId, tr.DomiciliationBancaireDestinataire.IBAN.ToUpper}, ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE)
                    UpdateDonneesMemoire(New Object() {rowsDomicil(0)("DOD_CODE")}, New String() {"DOD_CODE"}, New String() {"DOD_AGENCE", "ID_BANQUE", "DOD_IBAN"}, New Object() {libelle2_agence, bqeId, tr.DomiciliationBancaireDestinataire.IBAN.ToUpper}, ListeBDDMemoire.SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE)
                    ' The ByRef parameter points at the reused account, not a new one.
                    intDodCode = rowsDomicil(0)("DOD_CODE")
                    'etape 2: Gestion des amendements 
                    If Not (rowsMandat Is Nothing) AndAlso rowsMandat.Length > 0 Then
                        'IL Y A UN MANDAT A METTRE A JOUR
                        'PROD-1076
                        'IMPORTANT DANS CE CAS LA, ON VOUDEUX QUE LE PROGRAMME GUIDE (SEPA VERIFIE LE BIC)
                        If GblnNewMethodeAmendement = True Then
                            ' The new amendment path reads the old BIC from SDD_BANQUE by the old
                            ' bank ID and leaves all mandate changes to AmendementMandatMemoire.
                            Dim oldBic As String = TurboDLL.General.TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SDD_BANQUE, "BQE_BIC", New Object() {oldIdBanque}, New String() {"ID_BANQUE"}))
                            AmendementMandatMemoire(intDodCode, oldDodIban, tr.DomiciliationBancaireDestinataire.IBAN.ToUpper, oldIdBanque, bqeId, oldBic, tr.DomiciliationBancaireDestinataire.BIC, rowsMandat)
                        Else
                            ' Older path: each mandate on this account is flagged with the
                            ' previous IBAN.
                            Dim strQuery As String = String.Format("UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '{0}'", EchapperApostrophes(oldDodIban))
                            Dim oldBic As String = TurboDLL.General.TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SDD_BANQUE, "BQE_BIC", New Object() {oldIdBanque}, New String() {"ID_BANQUE"}))
                            ' Example: moving from bank 3 with BIC X to bank 5 with BIC Y also
                            ' records the old BIC and sets ETAT_MANDAT to 'FRST'. A new IBAN at
                            ' the same bank, or a different bank row with the same BIC, keeps the
                            ' current state.
                            If oldIdBanque <> bqeId AndAlso tr.DomiciliationBancaireDestinataire.BIC <> oldBic Then
                                strQuery += String.Format(",OLD_UPDATE_DEST_BIC = Yes, OLD_DEST_BIC = '{0}', ETAT_MANDAT = 'FRST'", EchapperApostrophes(oldBic))
                            End If
                            ' The UPDATE MANDAT is queued before the history rows.
                            AddRequeteTransaction(strQuery & " WHERE DOD_CODE = " & TurboDLL.General.TransformeCStr(rowsDomicil(0)("DOD_CODE")), ModuleSEPADebitDirect.BDD, True, "")
                            If oldIdBanque <> bqeId AndAlso tr.DomiciliationBancaireDestinataire.BIC <> oldBic Then
                                ' The memory mandates receive the same flags as the queued SQL,
                                ' with True in place of the SQL Yes literal.
                                UpdateDonneesMemoire(New Object() {rowsDomicil(0)("DOD_CODE")}, New String() {"DOD_CODE"}, New String() {"OLD_UPDATE_DEST_IBAN", "OLD_DEST_IBAN", "OLD_UPDATE_DEST_BIC", "OLD_DEST_BIC", "ETAT_MANDAT"}, New Object() {True, oldDodIban, True, oldBic, "FRST"}, ListeBDDMemoire.SDD_MANDAT)
                                For Each rowMandat As DataRowView In rowsMandat
                                    ' One HISTO_MANDAT entry per mandate records the old and new
                                    ' account. The new values come from transactionCourante rather
                                    ' than tr, and the quote in l''état is already doubled for
                                    ' SQL.
                                    AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowMandat("ID_MANDAT"), EchapperApostrophes(TurboDLL.General.gstrNomUtilisateurProfilEnCours), "Ancien Compte : " & EchapperApostrophes(oldDodIban) & "|" & EchapperApostrophes(oldBic) & ":: Nouveau Compte : " & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.IBAN) & "|" & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.BIC) & ". Passage à l''état -Première utilisation du mandat (FRST)-"), ModuleSEPADebitDirect.BDD, True, "")
                                Next rowMandat
                            Else
                                'update de l'historique a la TX
                                UpdateDonneesMemoire(New Object() {rowsDomicil(0)("DOD_CODE")}, New String() {"DOD_CODE"}, New String() {"OLD_UPDATE_DEST_IBAN", "OLD_DEST_IBAN"}, New Object() {True, oldDodIban}, ListeBDDMemoire.SDD_MANDAT)
                                ' Same history entry, without the FRST note, when only the IBAN
                                ' changed.
                                For Each rowMandat As DataRowView In rowsMandat
                                    AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowMandat("ID_MANDAT"), EchapperApostrophes(TurboDLL.General.gstrNomUtilisateurProfilEnCours), "Ancien Compte : " & EchapperApostrophes(oldDodIban) & "|" & EchapperApostrophes(oldBic) & ":: Nouveau Compte : " & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.IBAN) & "|" & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.BIC)), ModuleSEPADebitDirect.BDD, True, "")
                                Next rowMandat
                            End If
                        End If
                    End If
                    ' The existing account was reused, so the method returns here and never
                    ' reaches DestNotFound.
                    Return CInt(strComputedIdDest)
                End If
            End If
            ' Direct-mode counterpart: the same count rule, with writes executed immediately;
            ' strComputedIdDest goes into the query unquoted, as a numeric ID.
            If Not gblnModeSansAcces Then
                'S'il y a plus d'un compte pour le destinataire en cours on ajoute un nouveau compte
                Dim reqDomicil As DataTable = RecupererDonneesBase("SELECT * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & strComputedIdDest & "", ModuleSEPADebitDirect.BDD, True)
                If reqDomicil.Rows.Count > 1 Then
                    transactionCourante.Messages.Add("Le destinataire a plusieurs comptes. Le nouveau compte sera ajouté.")
                    GoTo DestNotFound
                ElseIf reqDomicil.Rows.Count = 1 AndAlso reqDomicil.Rows(0)("DOD_IBAN") <> tr.DomiciliationBancaireDestinataire.IBAN.ToUpper Then
                    'on verifie s'il y a un mandat id
                    Dim rowMandat As DataRow = RecupererDonneesDataRow("SELECT * FROM MANDAT WHERE DOD_CODE = " & reqDomicil.Rows(0)("DOD_CODE"), ModuleSEPADebitDirect.BDD, Nothing, True)
                    ' Only this row's reference goes into the message. The history loops below
                    ' walk rowMandat.Table.Rows, the table this row belongs to.
                    transactionCourante.Messages.Add("Modification du compte pour ce destinataire " & If(rowMandat Is Nothing, ".", "(Amendement du mandat '" & TurboDLL.General.TransformeCStr(rowMandat("MANDAT_REF")) & "')"))
                    ' The account is overwritten here, but the old IBAN and bank ID used later
                    ' still come from reqDomicil, a DataTable loaded earlier that keeps its
                    ' values.
                    ExecuterRequete(String.Format("UPDATE DOMICILIATION_DESTINATAIRE SET DOD_AGENCE = '{0}', ID_BANQUE = {1}, DOD_IBAN = '{2}' WHERE DOD_CODE = {3}", EchapperApostrophes(libelle2_agence), bqeId, EchapperApostrophes(tr.DomiciliationBancaireDestinataire.IBAN.ToUpper), reqDomicil.Rows(0)("DOD_CODE")), ModuleSEPADebitDirect.BDD, True, Nothing, True)
                    intDodCode = reqDomicil.Rows(0)("DOD_CODE")
                    'etape 2: Gestion des amendements 
                    If Not (rowMandat Is Nothing) Then
                        'IL Y A UN MANDAT A METTRE A JOUR
                        'PROD-1076
                        'IMPORTANT DANS CE CAS LA, ON VOUDEUX QUE LE PROGRAMME GUIDE (SEPA VERIFIE LE BIC)
                        If GblnNewMethodeAmendement = True Then
                            ' New amendment path, given the old IBAN and bank ID from the cached
                            ' row and the old BIC read from BANQUE.
                            Dim oldBic As String = TurboDLL.General.TransformeCStr(RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "BANQUE", "BQE_BIC", "ID_BANQUE = " & reqDomicil.Rows(0)("ID_BANQUE")))
                            AmendementMandat(intDodCode, reqDomicil.Rows(0)("DOD_IBAN"), tr.DomiciliationBancaireDestinataire.IBAN.ToUpper, reqDomicil.Rows(0)("ID_BANQUE"), bqeId, oldBic, tr.DomiciliationBancaireDestinataire.BIC, rowMandat)
                        Else
                            Dim oldBic As String = TurboDLL.General.TransformeCStr(RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "BANQUE", "BQE_BIC", "ID_BANQUE = " & reqDomicil.Rows(0)("ID_BANQUE")))
                            Dim strQuery As String = String.Format("UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '{0}'", EchapperApostrophes(reqDomicil.Rows(0)("DOD_IBAN")))
                            ' Same rule as in memory mode: both the bank ID and the BIC must
                            ' differ before the BIC is flagged and the mandate goes back to
                            ' 'FRST'.
                            If reqDomicil.Rows(0)("ID_BANQUE") <> bqeId AndAlso tr.DomiciliationBancaireDestinataire.BIC <> oldBic Then
                                strQuery += String.Format(",OLD_UPDATE_DEST_BIC = Yes, OLD_DEST_BIC = '{0}', ETAT_MANDAT = 'FRST'", EchapperApostrophes(oldBic))
                                ' A history row is written for each row of the table the mandate
                                ' row came from.
                                For Each rowRow As Data.DataRow In rowMandat.Table.Rows
                                    ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowRow("ID_MANDAT"), EchapperApostrophes(TurboDLL.General.gstrNomUtilisateurProfilEnCours), "Ancien Compte : " & EchapperApostrophes(reqDomicil.Rows(0)("DOD_IBAN")) & "|" & EchapperApostrophes(oldBic) & ":: Nouveau Compte : " & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.IBAN) & "|" & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.BIC) & ". Passage à l''état -Première utilisation du mandat (FRST)-"), ModuleSEPADebitDirect.BDD, True, Nothing, True)
                                Next rowRow
                            Else
                                For Each rowRow As Data.DataRow In rowMandat.Table.Rows
                                    ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowRow("ID_MANDAT"), EchapperApostrophes(TurboDLL.General.gstrNomUtilisateurProfilEnCours), "Ancien Compte : " & EchapperApostrophes(reqDomicil.Rows(0)("DOD_IBAN")) & "|" & EchapperApostrophes(oldBic) & ":: Nouveau Compte : " & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.IBAN) & "|" & EchapperApostrophes(transactionCourante.DomiciliationBancaireDestinataire.BIC)), ModuleSEPADebitDirect.BDD, True, Nothing, True)
                                Next rowRow
                            End If
                            ' In direct mode the history entries are written before the UPDATE
                            ' MANDAT, the reverse of the memory-mode order.
                            ExecuterRequete(strQuery & " WHERE DOD_CODE = " & TurboDLL.General.TransformeCStr(reqDomicil.Rows(0)("DOD_CODE")), ModuleSEPADebitDirect.BDD, True, Nothing, True)
                        End If
                    End If
                    ' The account was replaced, so no new account is inserted.
                    Return CInt(strComputedIdDest)
                End If
            End If
        End If

' Reached when no existing account matched or could be replaced, or through GoTo when the
' recipient already has several accounts.
DestNotFound:
        If Not gblnModeSansAcces Then
            ' The new account links the recipient, the resolved bank and the upper-cased IBAN,
            ' with the branch label as DOD_AGENCE.
            ExecuterRequete("INSERT INTO DOMICILIATION_DESTINATAIRE  (DOD_AGENCE, ID_DEST, ID_BANQUE, DOD_IBAN) VALUES ('" & EchapperApostrophes(libelle2_agence) & "'," & strComputedIdDest & ", " & bqeId & ", '" & EchapperApostrophes(tr.DomiciliationBancaireDestinataire.IBAN.ToUpper) & "')", ModuleSEPADebitDirect.BDD, True, Nothing, Not gblnModeSansAcces)
        Else
            AddRequeteTransaction("INSERT INTO DOMICILIATION_DESTINATAIRE  (DOD_AGENCE, ID_DEST, ID_BANQUE, DOD_IBAN) VALUES ('" & EchapperApostrophes(libelle2_agence) & "'," & strComputedIdDest & ", " & bqeId & ", '" & EchapperApostrophes(tr.DomiciliationBancaireDestinataire.IBAN.ToUpper) & "')", ModuleSEPADebitDirect.BDD, True, "")
        End If
        ' The generated DOD_CODE is read right after the insert and returned through intDodCode.
        intDodCode = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModuleSEPADebitDirect.BDD)
        If gblnModeSansAcces Then
            ' The three memory tables receive the new account so later transactions in the run
            ' find it by recipient ID, by code and by IBAN. Each table is purged on its own if its
            ' insert fails.
            If BaseDeDonnees.InsertionDonneesMemoire(New String() {"DOD_CODE", "DOD_AGENCE", "ID_DEST", "ID_BANQUE", "DOD_IBAN"}, New Object() {intDodCode, libelle2_agence, strComputedIdDest, bqeId, tr.DomiciliationBancaireDestinataire.IBAN.ToUpper}, ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE) = False Then
                BaseDeDonnees.PurgeBddMemoire(ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE)
            End If
        End If

        If gblnModeSansAcces Then
            ' The recipient row is added to SDD_DESTINATAIRE here as well, whether it was just
            ' created or already existed.
            If BaseDeDonnees.InsertionDonneesMemoire(New String() {"DEST_CODE", "DEST_RS", "ID_DEST"}, New Object() {tr.Destinataire.Code, tr.Destinataire.Nom, strComputedIdDest}, ListeBDDMemoire.SDD_DESTINATAIRE) = False Then
                BaseDeDonnees.PurgeBddMemoire(ListeBDDMemoire.SDD_DESTINATAIRE)
            End If
        End If
        If gblnModeSansAcces Then
            ' The joined view gets a row in the shape the lookups at the top expect, with the
            ' account columns filled.
            If BaseDeDonnees.InsertionDonneesMemoire(New String() {"DEST_CODE", "DEST_RS", "DOMICILIATION_DESTINATAIRE.ID_DEST", "DOD_IBAN", "DOD_CODE"}, New Object() {tr.Destinataire.Code, tr.Destinataire.Nom, strComputedIdDest, tr.DomiciliationBancaireDestinataire.IBAN.ToUpper, intDodCode}, ListeBDDMemoire.SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE) = False Then
                BaseDeDonnees.PurgeBddMemoire(ListeBDDMemoire.SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE)
            End If
        End If

        ' The recipient ID is kept as text throughout and converted only on return.
        Return CInt(strComputedIdDest)

    End Function

    ' double les apostrophes d'une valeur inseree dans une requete SQL
    Private Shared Function EchapperApostrophes(ByVal valeur As Object) As String
        ' Convert.ToString turns Nothing and DBNull into an empty string, so absent values become
        ' ''. Example: rue de l'Eglise becomes rue de l''Eglise.
        Return Convert.ToString(valeur).Replace("'", "''")
    End Function

#End Region

End Class
