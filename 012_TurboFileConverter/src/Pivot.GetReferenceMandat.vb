Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ADODB

Imports TurboDLL
Imports TurboDLL.SDDSaveLoad
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.DebitDirect
Imports System.Windows.Forms

Partial Public Class Pivot
    Implements IDisposable

#Region "Methodes"

    ''' <summary>
    ''' Returns the mandate reference for transaction tr, or Nothing once a message saying why has
    ''' been added to transactionCourante.Messages. The ByRef outputs are written along the way:
    ''' strICS may be replaced by the issuer's stored ICS, strETAT receives the sequence state
    ''' (FRST, RCUR, FNAL or OOFF), dtSignature the signature date, intIdMandat the mandate id, and
    ''' the OLD_UPDATE pairs are filled by GetInfosAmendement. Outputs written before a later step
    ''' returns Nothing keep their values. strBBANEmetteur selects the issuer account; strNNE is
    ''' used only when an ICS has to be built for an issuer that has none.
    ''' </summary>
    Public Function GetReferenceMandat(ByRef dtSignature As String, ByRef tr As TransactionInformation, ByRef strICS As String, ByRef strETAT As String, ByRef dtExecution As Date, ByVal strBBANEmetteur As String, ByVal strNNE As String, _
                                       ByRef blnOLD_UPDATE_CREDITOR_ICS As Boolean, ByRef strOLD_CREDITOR_ICS As String, _
                                       ByRef blnOLD_UPDATE_CREDITOR_NAME As Boolean, ByRef strOLD_CREDITOR_NAME As String, _
                                       ByRef blnOLD_UPDATE_DEST_IBAN As Boolean, ByRef strOLD_DEST_IBAN As String, _
                                       ByRef blnOLD_UPDATE_DEST_BIC As Boolean, ByRef intIdMandat As Integer) As String
        ' Every exception inside, including a failed CInt, a Substring past the end of a record
        ' line or an impossible Date, ends in the Catch at the bottom, which records the exception
        ' text and returns Nothing.
        Try

            ' Holds the generated "REF ..." reference on the automatic creation path only.
            Dim strReferenceMandat As String
            ' On the manual path, holds for each candidate row the reference recomputed from that
            ' row, compared against the stored MANDAT_REF.
            Dim strReferenceFixe As String

            ' Used both for the in-memory lookup of the automatic path and as the loop variable of
            ' the database search on the manual path.
            Dim drwMandat As DataRowView
            Dim intDod_Code As Integer
            Dim drwData As DataRow

            ' intCodeDomici starts at -1 and is passed to CheckExistenceDestinataire together with
            ' tr; the value it holds afterwards is the DOD_CODE used in every MANDAT lookup and
            ' insert, while the returned intDod_Code is used as ID_DEST in SOCIETE_DESTINATAIRE.
            Dim intCodeDomici As Integer = -1
            intDod_Code = CheckExistenceDestinataire(tr, intCodeDomici)

            ' A return of -1 from the recipient check stops here, before any table is read or
            ' written for this transaction.
            If intDod_Code = -1 Then
                Return Nothing
            End If

            Dim intNO_EMETTEUR As Integer = -1
            ' The issuer's DOS_CODE is looked up in memory from the BBAN; an empty result rejects
            ' the transaction before anything is written.
            Dim strDOS_CODE As String = TurboDLL.General.GetDosCodeFromRibIbanMemoire(strBBANEmetteur, "")
            If IsEmpty(strDOS_CODE, True) Then
                transactionCourante.Messages.Add("Le compte emetteur n'est pas connu.")
                Return Nothing
            End If

            ' Issuer configuration row keyed on DOS_CODE and the application code "SDD". CInt
            ' throws for a non-numeric DOS_CODE, which lands in the Catch.
            Dim drwConfiguration As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {CInt(strDOS_CODE), "SDD"}, New String() {"DOS_CODE", "APPL_CODE"}, BaseDeDonnees.ListeBDDMemoire.SE_SOC_NO_EMETTEUR)

            If drwConfiguration Is Nothing Then
                ' Without a configuration row the issuer is only accepted when automatic account
                ' creation is on; an ICS is then built from the NNE, reported on remiseCourante,
                ' and stored as DOS_EMETTEUR.
                If gblnCreationCompteAuto Then
                    strICS = NumeroNationalEmetteurToICS(strNNE)
                    remiseCourante.Messages.Add("Le compte émetteur n'a pas d'ICS. Construction de l'ICS '" & strICS & "' à partir du NNE.")

                    ' Offline, the row goes into the in-memory SE_SOC_NO_EMETTEUR table first, and
                    ' the matching INSERT is handed to AddRequeteTransaction only when that memory
                    ' insert succeeded; a failed memory insert adds a report entry and rejects the
                    ' transaction.
                    If gblnModeSansAcces Then
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"DOS_CODE", "APPL_CODE", "DOS_EMETTEUR"}, New Object() {CInt(strDOS_CODE), "SDD", strICS}, BaseDeDonnees.ListeBDDMemoire.SE_SOC_NO_EMETTEUR) Then
                            AddEntreeRapportPivot("Problème d'insertion de numéro d'émetteur.")
                            Return Nothing
                        Else
                            AddRequeteTransaction(String.Format("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES ({0},'{1}','{2}')", strDOS_CODE, "SDD", EchapperTexteSql(strICS)), ModuleSociete.BDD)
                        End If
                    Else
                        ' Connected mode runs the INSERT at once; DOS_CODE is numeric and goes in
                        ' unquoted, the ICS is passed through EchapperTexteSql.
                        ExecuterRequete(String.Format("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES ({0},'{1}','{2}')", strDOS_CODE, "SDD", EchapperTexteSql(strICS)), ModuleSociete.BDD)
                    End If
                Else
                    transactionCourante.Messages.Add("Le compte émetteur n'a pas l'option prélèvement SEPA.")
                    Return Nothing
                End If
            Else
                ' A configuration row with an empty DOS_EMETTEUR only adds a warning; processing
                ' goes on with the ICS the caller passed in.
                If IsEmpty(drwConfiguration(CHAMP_DOS_EMETTEUR), True) Then
                    transactionCourante.Messages.Add("Le compte émetteur à l'option de prélèvement SEPA mais pas d'ICS.")
                Else
                    ' The stored ICS wins over the one passed in, and the caller sees the
                    ' replacement through ByRef strICS; every mandate lookup, check and insert
                    ' below uses this value.
                    If drwConfiguration(CHAMP_DOS_EMETTEUR) <> strICS Then
                        strICS = drwConfiguration(CHAMP_DOS_EMETTEUR)
                    End If
                End If
            End If

            ' SOC_CODE of the domiciliation row for this DOS_CODE becomes intNO_EMETTEUR; with no
            ' row it stays -1 and is still used as SOC_CODE in the queries and inserts that
            ' follow.
            drwConfiguration = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {CInt(strDOS_CODE)}, New String() {"DOS_CODE"}, BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)

            If drwConfiguration IsNot Nothing Then
                intNO_EMETTEUR = CInt(drwConfiguration("SOC_CODE"))
            End If
            ' Makes sure the (SOC_CODE, ID_DEST) pair exists. Offline, the INSERT is handed to
            ' AddRequeteTransaction before the memory insert is tried, and a failed memory insert
            ' purges the in-memory SDD_SOCIETE_DESTINATAIRE table; the SQL statement has been
            ' handed over either way.
            If gblnModeSansAcces Then
                drwConfiguration = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {intNO_EMETTEUR, intDod_Code}, New String() {"SOC_CODE", "ID_DEST"}, BaseDeDonnees.ListeBDDMemoire.SDD_SOCIETE_DESTINATAIRE)
                If drwConfiguration Is Nothing Then
                    AddRequeteTransaction(String.Format("INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE,ID_DEST) VALUES ({0},{1})", intNO_EMETTEUR, intDod_Code), ModuleSEPADebitDirect.BDD)
                    If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"SOC_CODE", "ID_DEST"}, New Object() {intNO_EMETTEUR, intDod_Code}, BaseDeDonnees.ListeBDDMemoire.SDD_SOCIETE_DESTINATAIRE) Then
                        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SDD_SOCIETE_DESTINATAIRE)
                    End If
                End If
            Else
                ' Connected mode reads the table directly and inserts only when the pair is
                ' missing, so one call adds at most one row for the recipient.
                drwData = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM SOCIETE_DESTINATAIRE WHERE SOC_CODE = " & intNO_EMETTEUR & " AND ID_DEST = " & intDod_Code, ModuleSEPADebitDirect.BDD)
                If drwData Is Nothing Then
                    ExecuterRequete(String.Format("INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE,ID_DEST) VALUES ({0},{1})", intNO_EMETTEUR, intDod_Code), ModuleSEPADebitDirect.BDD)
                End If
            End If

            ' Automatic mode: one mandate per issuer, domiciliation and ICS is looked up, and a
            ' missing one gets a generated reference at ReferenceNonTrouvee. The Else branch much
            ' further down handles the manual reference rules.
            If Not gblnReferenceMandatManuelle Then

                If gblnModeSansAcces Then
                    ' Offline lookup on SOC_CODE, DOD_CODE and MANDAT_ICS in the in-memory
                    ' SDD_MANDAT table; no row jumps straight to the creation code.
                    drwMandat = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, strICS}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_ICS}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)
                    If drwMandat Is Nothing Then GoTo ReferenceNonTrouvee
                    ' A terminated mandate is never reused and never replaced here: the
                    ' transaction is rejected instead of a new mandate being created for the same
                    ' keys.
                    If CBool(drwMandat(CHAMP_MANDAT_TERMINE)) Then
                        transactionCourante.Messages.Add("Le mandat '" & drwMandat(CHAMP_MANDAT_REF) & "' est obsolète.")
                        Return Nothing
                    End If
                    ' RCUR is the default; only the FRST, FNAL and OOFF cases below overwrite it.
                    strETAT = RCUR
                    ' Fills the OLD_UPDATE outputs from the mandate row before any state change is
                    ' applied.
                    GetInfosAmendement(drwMandat, blnOLD_UPDATE_CREDITOR_ICS, strOLD_CREDITOR_ICS, blnOLD_UPDATE_CREDITOR_NAME, strOLD_CREDITOR_NAME, blnOLD_UPDATE_DEST_IBAN, strOLD_DEST_IBAN, blnOLD_UPDATE_DEST_BIC)
                    ' Dispatches on the stored ETAT_MANDAT. FRST: the table moves to RCUR while
                    ' this transaction goes out as FRST. FNAL and OOFF: the mandate is flagged
                    ' terminated after this use. Any other value, RCUR included, counts as a plain
                    ' recurrent use.
                    Select Case TransformeCStr(drwMandat(CHAMP_ETAT_MANDAT), False, True)
                        Case "FRST"
                            transactionCourante.Messages.Add("Le mandat " & drwMandat(CHAMP_MANDAT_REF) & " est le premier d une série.")
                            ' Table update and in-memory update both store RCUR, so only this
                            ' first use is sent as FRST; a later call for the same mandate takes
                            ' the recurrent branch.
                            AddRequeteTransaction(String.Format("UPDATE MANDAT SET ETAT_MANDAT = 'RCUR', MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {0} AND DOD_CODE = {1} AND MANDAT_REF = '{2}'", intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                            ' A result of zero or less from UpdateDonneesMemoire means the
                            ' in-memory row took no change; the whole in-memory copy of the SEPA
                            ' debit database is then purged.
                            If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMandat(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_ETAT_MANDAT}, New Object() {"RCUR"}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                            End If
                            ' Two HISTO_MANDAT rows record the first use with its execution date
                            ' and the move to RCUR; the quotes inside the labels are already
                            ' doubled for SQL.
                            AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Première utilisation du mandat. Date d''exécution : " & dtExecution.ToShortDateString), ModuleSEPADebitDirect.BDD)
                            AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage à l''état -En cours d''utilisation (RCUR)-"), ModuleSEPADebitDirect.BDD)
                            ' DATE_EMISSION_FIRST becomes the execution date; this UPDATE filters
                            ' on MANDAT_REF alone, not on issuer or domiciliation.
                            AddRequeteTransaction(String.Format("UPDATE MANDAT SET DATE_EMISSION_FIRST = {0} WHERE MANDAT_REF = '{1}'", FormaterDate(dtExecution, False), EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)

                            ' gstrReferenceCourante is set before the Find with FindMandatUtilise,
                            ' and the found entry is dropped when its ReferenceMandat differs, so
                            ' lstMandatUtilise ends up with an entry for this reference that this
                            ' call then updates.
                            gstrReferenceCourante = drwMandat(CHAMP_MANDAT_REF)
                            Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                            If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> drwMandat(CHAMP_MANDAT_REF) Then mandatUsed = Nothing
                            If mandatUsed Is Nothing Then
                                mandatUsed = New MandatUtilise(drwMandat(CHAMP_MANDAT_REF))
                                lstMandatUtilise.Add(mandatUsed)
                            End If
                            ' #12:00:00 AM# is the default Date value, meaning no first-emission
                            ' date yet; a date already recorded for this reference earlier in the
                            ' run is kept.
                            If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then mandatUsed.DateEmissionFirst = dtExecution
                            ' FirstPresent marks that a FRST transaction for this mandate exists;
                            ' strETAT then switches from the RCUR default to FRST.
                            mandatUsed.FirstPresent = True

                            strETAT = FRST

                        ' Last of a series: MANDAT_TERMINE is set, so the next call for this
                        ' mandate is rejected by the terminated check above; strETAT becomes FNAL.
                        Case "FNAL"
                            transactionCourante.Messages.Add("Le mandat " & drwMandat(CHAMP_MANDAT_REF) & " est le dernier de la série. Il est maintenant obsolète.")
                            AddRequeteTransaction(String.Format("UPDATE MANDAT SET MANDAT_TERMINE = {0}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                            If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMandat(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_MANDAT_TERMINE}, New Object() {True}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                            End If
                            AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Le mandat est terminé"), ModuleSEPADebitDirect.BDD)
                            strETAT = FNAL

                        ' One-off mandate: handled like FNAL, flagged terminated after this single
                        ' use, with strETAT set to OOFF.
                        Case "OOFF"
                            transactionCourante.Messages.Add("Le mandat " & drwMandat(CHAMP_MANDAT_REF) & " est un mandat ponctuel. Il est maintenant obsolète.")
                            AddRequeteTransaction(String.Format("UPDATE MANDAT SET MANDAT_TERMINE = {0}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                            If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMandat(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_MANDAT_TERMINE}, New Object() {True}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                            End If
                            strETAT = OOFF
                            AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Le mandat est terminé"), ModuleSEPADebitDirect.BDD)

                        ' Recurrent use. When no first-emission date is known yet,
                        ' DATE_EMISSION_FIRST from the row is taken, or, when it is DBNull,
                        ' midnight seven days before now. RcurPresent marks the RCUR use and
                        ' MANDAT_LAST_DATE_USE is set to now.
                        Case Else
                            gstrReferenceCourante = drwMandat(CHAMP_MANDAT_REF)
                            Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                            If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> gstrReferenceCourante Then mandatUsed = Nothing
                            If mandatUsed Is Nothing Then
                                mandatUsed = New MandatUtilise(drwMandat(CHAMP_MANDAT_REF))
                                lstMandatUtilise.Add(mandatUsed)
                            End If
                            If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then
                                Dim dateearly As Object = drwMandat(CHAMP_DATE_EMISSION_FIRST)
                                mandatUsed.DateEmissionFirst = If(dateearly IsNot DBNull.Value AndAlso dateearly IsNot Nothing, CDate(dateearly), Now.AddDays(-7).Date)
                            End If
                            mandatUsed.RcurPresent = True
                            AddRequeteTransaction(String.Format("UPDATE MANDAT SET MANDAT_LAST_DATE_USE = {0} WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", FormaterDate(Now, True), intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                    End Select
                    ' The outputs and the returned reference come from the row as read before the
                    ' updates above.
                    dtSignature = drwMandat(CHAMP_MANDAT_DATE_SIGN)
                    intIdMandat = CInt(drwMandat(CHAMP_ID_MANDAT))
                    Return drwMandat(CHAMP_MANDAT_REF)
                Else
                    ' Connected lookup with the same three keys as the offline one; the ICS is the
                    ' only text key and is escaped. A missing row falls through to
                    ' ReferenceNonTrouvee.
                    drwData = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM MANDAT WHERE SOC_CODE = " & intNO_EMETTEUR & " AND DOD_CODE = " & intCodeDomici & " AND " & CHAMP_MANDAT_ICS & " = '" & EchapperTexteSql(strICS) & "'", ModuleSEPADebitDirect.BDD)
                    If drwData IsNot Nothing Then
                        If CBool(drwData(CHAMP_MANDAT_TERMINE)) Then
                            transactionCourante.Messages.Add("Le mandat '" & drwData(CHAMP_MANDAT_REF) & "' est obsolète.")
                            Return Nothing
                        End If

                        GetInfosAmendement(drwData, blnOLD_UPDATE_CREDITOR_ICS, strOLD_CREDITOR_ICS, blnOLD_UPDATE_CREDITOR_NAME, strOLD_CREDITOR_NAME, blnOLD_UPDATE_DEST_IBAN, strOLD_DEST_IBAN, blnOLD_UPDATE_DEST_BIC)
                        ' lstRequetes collects the MANDAT updates for this mandate, run together
                        ' by ExecuterTransaction after the Select, while HISTO_MANDAT and
                        ' DATE_EMISSION_FIRST statements go through AddRequeteTransaction.
                        Dim lstRequetes As New List(Of String)
                        ' TRANSFORMER TOUT PREL EN RCUR - CREUX
                        strETAT = RCUR
                        ' Same state handling as the offline branch, except that no in-memory row
                        ' is updated.
                        Select Case TransformeCStr(drwData(CHAMP_ETAT_MANDAT), False, True)
                            Case "FRST"
                                transactionCourante.Messages.Add("Le mandat " & drwData(CHAMP_MANDAT_REF) & " est le premier d une série.")
                                lstRequetes.Add(String.Format("UPDATE MANDAT SET ETAT_MANDAT = 'RCUR', MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {0} AND DOD_CODE = {1} AND MANDAT_REF = '{2}'", intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwData("MANDAT_REF"))))
                                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwData(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Première utilisation du mandat. Date d''exécution : " & dtExecution.ToShortDateString), ModuleSEPADebitDirect.BDD)
                                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwData(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage à l''état -En cours d''utilisation (RCUR)-"), ModuleSEPADebitDirect.BDD)
                                AddRequeteTransaction(String.Format("UPDATE MANDAT SET DATE_EMISSION_FIRST = {0} WHERE MANDAT_REF = '{1}'", FormaterDate(dtExecution, False), EchapperTexteSql(drwData(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)

                                ' Same lstMandatUtilise bookkeeping as the offline FRST case: find
                                ' or add the entry for this reference, keep an earlier
                                ' first-emission date, mark FirstPresent.
                                gstrReferenceCourante = drwData(CHAMP_MANDAT_REF)
                                Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                                If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> drwData(CHAMP_MANDAT_REF) Then mandatUsed = Nothing
                                If mandatUsed Is Nothing Then
                                    mandatUsed = New MandatUtilise(drwData(CHAMP_MANDAT_REF))
                                    lstMandatUtilise.Add(mandatUsed)
                                End If
                                If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then mandatUsed.DateEmissionFirst = dtExecution
                                mandatUsed.FirstPresent = True

                                strETAT = FRST

                            ' FNAL and OOFF put the termination into lstRequetes rather than
                            ' running it through AddRequeteTransaction.
                            Case "FNAL"
                                transactionCourante.Messages.Add("Le mandat " & drwData(CHAMP_MANDAT_REF) & " est le dernier de la série. Il est maintenant obsolète.")
                                lstRequetes.Add(String.Format("UPDATE MANDAT SET {0} = {1}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {2} AND DOD_CODE = {3} AND MANDAT_REF = '{4}'", CHAMP_MANDAT_TERMINE, True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwData(CHAMP_MANDAT_REF))))
                                strETAT = FNAL
                                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwData(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Le mandat est terminé"), ModuleSEPADebitDirect.BDD)

                            Case "OOFF"
                                transactionCourante.Messages.Add("Le mandat " & drwData(CHAMP_MANDAT_REF) & " est un mandat ponctuel. Il est maintenant obsolète.")
                                lstRequetes.Add(String.Format("UPDATE MANDAT SET {0} = {1}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {2} AND DOD_CODE = {3} AND MANDAT_REF = '{4}'", CHAMP_MANDAT_TERMINE, True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwData(CHAMP_MANDAT_REF))))
                                strETAT = OOFF
                                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwData(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Le mandat est terminé"), ModuleSEPADebitDirect.BDD)
                            ' Recurrent case: first-emission date from the row or the seven-day
                            ' fallback, RcurPresent set, and the last-use update collected in
                            ' lstRequetes.
                            Case Else
                                gstrReferenceCourante = drwData(CHAMP_MANDAT_REF)
                                Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                                If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> drwData(CHAMP_MANDAT_REF) Then mandatUsed = Nothing
                                If mandatUsed Is Nothing Then
                                    mandatUsed = New MandatUtilise(drwData(CHAMP_MANDAT_REF))
                                    lstMandatUtilise.Add(mandatUsed)
                                End If
                                If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then
                                    Dim dateearly As Object = drwData(CHAMP_DATE_EMISSION_FIRST)
                                    mandatUsed.DateEmissionFirst = If(dateearly IsNot DBNull.Value AndAlso dateearly IsNot Nothing, CDate(dateearly), Now.AddDays(-7).Date)
                                End If
                                mandatUsed.RcurPresent = True
                                lstRequetes.Add(String.Format("UPDATE MANDAT SET MANDAT_LAST_DATE_USE = {0} WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", FormaterDate(Now, True), intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwData(CHAMP_MANDAT_REF))))
                        End Select
                        ' Runs the collected MANDAT statements: the RCUR move for FRST, the
                        ' termination for FNAL and OOFF, the last-use date otherwise.
                        ExecuterTransaction(lstRequetes, ModuleSEPADebitDirect.BDD)
                        ' dtSignature receives MANDAT_DATE_SIGN and intIdMandat receives ID_MANDAT
                        ' of the found row before the reference is returned.
                        dtSignature = drwData(CHAMP_MANDAT_DATE_SIGN)
                        intIdMandat = CInt(drwData(CHAMP_ID_MANDAT))
                        Return drwData(CHAMP_MANDAT_REF)
                    End If
                End If

' Reached only in automatic mode when no mandate matches, by GoTo from the offline lookup or by
' falling through from the connected one.
ReferenceNonTrouvee:

                ' gblnBloquerCreationMandats forbids creating mandates: the transaction gets a
                ' message and Nothing, and no counter moves.
                If gblnBloquerCreationMandats Then
                    transactionCourante.Messages.Add("Aucun mandat n'a été trouvé. Dû au paramétrage, il n'y aura pas de nouveau mandat inséré")
                    Return Nothing
                End If

                Dim mandatRefMax As DataTable
                ' intMaxMandat at 0 means not read yet: it is loaded once from MAX(ID_MANDAT), and
                ' a NULL maximum on an empty table leaves it at 0. Later calls reuse and increment
                ' the value already held instead of querying again.
                If intMaxMandat = 0 Then
                    mandatRefMax = BaseDeDonnees.RecupererDonneesBase("SELECT MAX(ID_MANDAT) As MANDAT_MAX FROM MANDAT; ", ModuleSEPADebitDirect.BDD)
                    If mandatRefMax IsNot Nothing AndAlso mandatRefMax.Rows.Count > 0 AndAlso Not IsDBNull(mandatRefMax.Rows(0)(0)) Then
                        intMaxMandat = CInt(mandatRefMax.Rows(0)("MANDAT_MAX").ToString)
                    Else
                        intMaxMandat = 0
                    End If
                End If

                ' TESTER S'IL RESTE DES MANDAT A CREER
                If Not gintLimitMandat <= 0 Then
                    ' gintLimitMandat of zero or less means no limit; otherwise creation stops
                    ' once gintNbMandat, raised by one for each created mandate, reaches it.
                    ' Example: limit 3 with three mandates already created gives the message and
                    ' Nothing.
                    If gintNbMandat >= gintLimitMandat Then
                        transactionCourante.Messages.Add("Limite de nombre de mandats atteintes.")
                        Return Nothing
                    End If
                End If

                ' The new number is one past the highest known; if MAX(ID_MANDAT) was 41, the
                ' suffix is built from 42, and the next creation in the run uses 43.
                intMaxMandat += 1

                Dim strIncrement As String = ""
                ' Up to and including gDateFinMigration the reference gets a "++" prefix; after
                ' it, none.
                If Now <= gDateFinMigration Then

                    strIncrement = "++"

                End If

                ' Layout: optional "++", "REF ", the current date as dd-MM-yyyy followed by a
                ' space, then intMaxMandat filled with "0" to six characters by ComblerString.
                strReferenceMandat = strIncrement & "REF " & Format(Now, "dd-MM-yyyy ") & ComblerString(intMaxMandat, True, "0", 6)

                transactionCourante.Messages.Add("Le mandat correspondant n'existe pas. Création du mandat de référence '" & strReferenceMandat & "'")
                ' MandatCree and _intNbMandatCree are set before the empty check and the insert.
                transactionCourante.MandatCree = 1
                _intNbMandatCree += 1

                ' An empty reference rejects the transaction instead of inserting a mandate
                ' without a reference.
                If IsEmpty(strReferenceMandat, True) Then
                    transactionCourante.Messages.Add("La référence du nouveau mandat créé est vide, la conversion a été annulée")
                    Return Nothing
                End If

                ' The row is created as "Récurrent" in state RCUR, signed fifteen days before now
                ' and last used now; MIGRATION is the Boolean Now < gDateFinMigration written into
                ' the SQL text.
                If Not gblnModeSansAcces Then
                    ExecuterRequete(String.Format("INSERT INTO MANDAT (SOC_CODE, MANDAT_REF, MANDAT_TYPE, MANDAT_DATE_SIGN, MANDAT_LAST_DATE_USE, DOD_CODE, ETAT_MANDAT, MIGRATION,MANDAT_ICS) VALUES ({0},'{1}','Récurrent',DateAdd('d',-15, Now()),NOW(),{2},'RCUR'," & (Now < gDateFinMigration) & ",'{3}')", intNO_EMETTEUR, strReferenceMandat, intCodeDomici, EchapperTexteSql(strICS)), ModuleSEPADebitDirect.BDD, True, , Not gblnModeSansAcces)
                Else
                    AddRequeteTransaction(String.Format("INSERT INTO MANDAT (SOC_CODE, MANDAT_REF, MANDAT_TYPE, MANDAT_DATE_SIGN, MANDAT_LAST_DATE_USE, DOD_CODE, ETAT_MANDAT, MIGRATION,MANDAT_ICS) VALUES ({0},'{1}','Récurrent',DateAdd('d',-15, Now()),NOW(),{2},'RCUR'," & (Now < gDateFinMigration) & ",'{3}')", intNO_EMETTEUR, strReferenceMandat, intCodeDomici, EchapperTexteSql(strICS)), ModuleSEPADebitDirect.BDD)
                End If

                ' The id reported by RecupererDonneeIdDernierChampInserer becomes intIdMandat and
                ' keys the history rows below.
                intIdMandat = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModuleSEPADebitDirect.BDD)
                If gblnModeSansAcces Then
                    ' Offline, the same values go into the in-memory SDD_MANDAT table; only when
                    ' that fails is SDD_MANDAT_REF tried, and only when both fail is the SEPA
                    ' debit memory purged.
                    If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {CHAMP_ID_MANDAT, CHAMP_SOC_CODE, CHAMP_MANDAT_REF, CHAMP_MANDAT_TYPE, CHAMP_MANDAT_DATE_SIGN, CHAMP_MANDAT_LAST_DATE_USE, CHAMP_DOD_CODE, CHAMP_ETAT_MANDAT, CHAMP_MIGRATION, CHAMP_MANDAT_ICS, CHAMP_MANDAT_TERMINE}, New Object() {intIdMandat, intNO_EMETTEUR, strReferenceMandat, "Récurrent", Now.AddDays(-15), Now, intCodeDomici, "RCUR", Now < gDateFinMigration, strICS, False}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) Then
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {CHAMP_ID_MANDAT, CHAMP_SOC_CODE, CHAMP_MANDAT_REF, CHAMP_MANDAT_TYPE, CHAMP_MANDAT_DATE_SIGN, CHAMP_MANDAT_LAST_DATE_USE, CHAMP_DOD_CODE, CHAMP_ETAT_MANDAT, CHAMP_MIGRATION, CHAMP_MANDAT_ICS, CHAMP_MANDAT_TERMINE}, New Object() {intIdMandat, intNO_EMETTEUR, strReferenceMandat, "Récurrent", Now.AddDays(-15), Now, intCodeDomici, "RCUR", Now < gDateFinMigration, strICS, False}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT_REF) Then
                            BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                        End If
                    End If
                End If

                ' History: creation, signature date (now minus fifteen days), first use with the
                ' execution date and the RCUR move, followed by the DATE_EMISSION_FIRST update.
                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Création du mandat"), ModuleSEPADebitDirect.BDD)
                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Signature du mandat au " & Now.AddDays(-15).ToShortDateString), ModuleSEPADebitDirect.BDD)
                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Première utilisation du mandat. Date d''exécution : " & dtExecution.ToShortDateString), ModuleSEPADebitDirect.BDD)
                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Passage à l''état -En cours d''utilisation (RCUR)-"), ModuleSEPADebitDirect.BDD)
                AddRequeteTransaction(String.Format("UPDATE MANDAT SET DATE_EMISSION_FIRST = {0} WHERE MANDAT_REF = '{1}'", FormaterDate(dtExecution, False), strReferenceMandat), ModuleSEPADebitDirect.BDD)
                ' A new mandate is added to lstMandatUtilise directly with the execution date and
                ' True, without the Find used for existing mandates.
                lstMandatUtilise.Add(New MandatUtilise(strReferenceMandat, dtExecution, True))
                ' Although the row is stored as RCUR, the transaction itself goes out as FRST,
                ' with the same fifteen-day-old signature date as the stored row.
                strETAT = FRST
                dtSignature = Now.AddDays(-15)

                ' Counts toward gintLimitMandat for the calls that follow.
                gintNbMandat += 1
                Return strReferenceMandat

            Else

                ' Manual mode. strNomMandat receives every rule's output, strNomPrefixe only fixed
                ' text and record columns, so the prefix is the reference without its date and
                ' increment parts; it is stored as REFERENCE_FIXE and searched on below.
                Dim strNomPrefixe As String = "", strNomMandat As String = ""

                ' gintIncrementAuto at -1 means not loaded yet. It is raised by one so an
                ' INCREMENT_AUTOMATIQUE rule shows the next number, and lowered again after the
                ' loop, so it only stays raised when a mandate is actually created.
                If gintIncrementAuto = -1 Then gintIncrementAuto = RecuperationIncrementAutoConvertisseur()
                gintIncrementAuto += 1

                For Each rc As RegleCreation In gRefMandatManuelle.ReglesCreation

                    ' Fixed text is appended as is, "#" standing for one space; rules "AB", "#",
                    ' "CD" give "AB CD". Continue For skips the column and predefined handling.
                    If rc.TexteFixe IsNot Nothing Then

                        strNomPrefixe &= If(rc.TexteFixe = "#", " ", rc.TexteFixe)
                        strNomMandat &= If(rc.TexteFixe = "#", " ", rc.TexteFixe)

                        Continue For

                    End If

                    ' DebutSelection of -1 means the rule takes no columns and uses a predefined
                    ' value instead.
                    If rc.DebutSelection <> -1 Then

                        If rc.CodeEnregistrement = 6 Then

                            ' Columns are 1-based and inclusive: DebutSelection 10 and
                            ' FinSelection 15 give Substring(9, 6), the characters at positions 10
                            ' to 15 of the 06 line. A range past the end of the line throws and
                            ' ends in the Catch.
                            Dim strRef As String = tr.LigneRemise06.Substring(rc.DebutSelection - 1, rc.FinSelection - rc.DebutSelection + 1)

                            ' TailleFixe keeps the extracted width including its spaces; otherwise
                            ' the piece is trimmed before being appended.
                            strNomPrefixe &= If(rc.TailleFixe, strRef, strRef.Trim)
                            strNomMandat &= If(rc.TailleFixe, strRef, strRef.Trim)

                        Else

                            ' Any other record code reads the 07 line; when that line is empty the
                            ' rule adds nothing to either string.
                            If Not IsEmpty(tr.LigneRemise07, True) Then

                                ' Q1
                                Dim strRefQ1 As String = If(tr.LigneRemise07 IsNot Nothing AndAlso tr.LigneRemise07.Length <> 0, tr.LigneRemise07.Substring(rc.DebutSelection - 1, rc.FinSelection - rc.DebutSelection + 1), ComblerString("", True, " ", rc.FinSelection - rc.DebutSelection + 1))

                                ' MANDAT_REF
                                Dim strRef As String = strRefQ1

                                strNomPrefixe &= If(rc.TailleFixe, strRef, strRef.Trim)
                                strNomMandat &= If(rc.TailleFixe, strRef, strRef.Trim)

                            End If

                        End If

                    Else

                        ' Predefined values use the current date and go into strNomMandat only.
                        ' NUMERO_SEQUENTIEL is the day of the year filled to three characters;
                        ' DATE_SIGNATURE_TRAITEMENT puts the month first, DATE_SIGNATURE the day.
                        Select Case rc.SelectionPred

                            Case RegleCreation.SelectionPredefinie.NUMERO_SEQUENTIEL : strNomMandat &= ComblerString(Now.DayOfYear, True, "0", 3)
                            Case RegleCreation.SelectionPredefinie.JOUR : strNomMandat &= ComblerString(Now.Day, True, "0", 2)
                            Case RegleCreation.SelectionPredefinie.MOIS : strNomMandat &= ComblerString(Now.Month, True, "0", 2)
                            Case RegleCreation.SelectionPredefinie.ANNEE_2CARACTERES : strNomMandat &= Now.ToString("yy")
                            Case RegleCreation.SelectionPredefinie.ANNEE_4CARACTERES : strNomMandat &= Now.ToString("yyyy")
                            Case RegleCreation.SelectionPredefinie.DATE_SIGNATURE : strNomMandat &= Now.ToString("dd-MM-yyyy")
                            Case RegleCreation.SelectionPredefinie.DATE_SIGNATURE_TRAITEMENT : strNomMandat &= Now.ToString("MM-dd-yyyy")
                            Case RegleCreation.SelectionPredefinie.INCREMENT_AUTOMATIQUE : strNomMandat &= ComblerString(gintIncrementAuto, True, "0", 6)

                        End Select

                    End If

                Next

                ' Both strings are upper-cased and trimmed, so the comparisons below against
                ' stored references are made on upper case.
                strNomMandat = strNomMandat.ToUpper.Trim
                strNomPrefixe = strNomPrefixe.ToUpper.Trim

                ' Undoes the raise made before the loop, leaving the counter unchanged when an
                ' existing mandate is found.
                gintIncrementAuto -= 1

                Dim intMigration As Integer
                ' The migration indicator is unknown (-1) when it is not configured, or when it
                ' sits in the 07 record and that line is empty.
                If Not gRefMandatManuelle.IndicateurMigration.IsInfoRenseignee OrElse _
                  ((gRefMandatManuelle.IndicateurMigration.CodeEnregistrement <> 6 AndAlso _
                   IsEmpty(tr.LigneRemise07, True))) Then

                    intMigration = -1

                Else

                    ' Record code 6 reads the 06 line, any other code the 07 line; IndiceColonne
                    ' is 1-based, one character is read, and -1 is the fallback given to
                    ' TransformeCInt.
                    Dim _ligne As String = If(gRefMandatManuelle.IndicateurMigration.CodeEnregistrement <> 6, tr.LigneRemise07, tr.LigneRemise06)
                    intMigration = TransformeCInt(_ligne.Substring(gRefMandatManuelle.IndicateurMigration.IndiceColonne - 1, 1), -1)

                End If

                ' A configured indicator that still yields -1 is reported but does not stop the
                ' transaction.
                If intMigration = -1 AndAlso gRefMandatManuelle.IndicateurMigration.IsInfoRenseignee Then
                    transactionCourante.Messages.Add("L'indicateur de migration ne correspond pas aux valeurs attendues")
                End If

                ' Once gDateFinMigration has passed, an unknown indicator counts as 0; before it,
                ' -1 is kept and treated like 1 when a mandate is created.
                If intMigration = -1 AndAlso Now > gDateFinMigration Then intMigration = 0

                Dim strCodeEtat As String
                ' The state indicator is read like the migration one: one character, or Nothing
                ' when it is not configured or sits in an empty 07 line.
                If Not gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee OrElse _
                  ((gRefMandatManuelle.IndicateurEtat.CodeEnregistrement <> 6 AndAlso _
                   IsEmpty(tr.LigneRemise07, True))) Then

                    strCodeEtat = Nothing

                Else

                    Dim _ligne As String = If(gRefMandatManuelle.IndicateurEtat.CodeEnregistrement <> 6, tr.LigneRemise07, tr.LigneRemise06)
                    strCodeEtat = _ligne.Substring(gRefMandatManuelle.IndicateurEtat.IndiceColonne - 1, 1)

                End If

                ' Letters map to constants: F to FRST, R to RCUR, L to FINAL. Anything else,
                ' Nothing included, ends as Nothing, with a message only when the indicator is
                ' configured.
                Select Case strCodeEtat

                    Case "F" : strCodeEtat = FRST
                    Case "R" : strCodeEtat = RCUR
                    Case "L" : strCodeEtat = FINAL

                    Case Else
                        If gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee Then
                            transactionCourante.Messages.Add("L'indicateur d'état du mandat ne correspond pas aux valeurs attendues")
                        End If
                        strCodeEtat = Nothing

                End Select

                ' The signature date text starts at the 1-based IndiceColonne and is as long as
                ' the configured Format string.
                Dim strDateSign As String

                If Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee OrElse _
                  ((gRefMandatManuelle.DateDeSignature.CodeEnregistrement <> 6 AndAlso _
                   IsEmpty(tr.LigneRemise07, True))) Then

                    strDateSign = Nothing

                Else

                    Dim _ligne As String = If(gRefMandatManuelle.DateDeSignature.CodeEnregistrement <> 6, tr.LigneRemise07, tr.LigneRemise06)
                    strDateSign = _ligne.Substring(gRefMandatManuelle.DateDeSignature.IndiceColonne - 1, gRefMandatManuelle.DateDeSignature.Format.Length)

                End If

                Dim intDay, intMonth, intYear As Integer

                Dim dtDate As Date = Nothing

                If strDateSign IsNot Nothing AndAlso strDateSign.Trim.Length > 0 Then

                    ' Day, month and year are cut at the positions of DD, MM and YY or YYYY in
                    ' Format. With Format "DDMMYY" and text "070809", the day is 7 from index 0,
                    ' the month 8 from index 2 and the year 9 from index 4.
                    intDay = TransformeCInt(strDateSign.Substring(gRefMandatManuelle.DateDeSignature.Format.IndexOf("DD"), 2), -1)
                    intMonth = TransformeCInt(strDateSign.Substring(gRefMandatManuelle.DateDeSignature.Format.IndexOf("MM"), 2), -1)
                    intYear = TransformeCInt(If(Not gRefMandatManuelle.DateDeSignature.Format.Contains("YYYY"), strDateSign.Substring(gRefMandatManuelle.DateDeSignature.Format.IndexOf("YY"), 2), strDateSign.Substring(gRefMandatManuelle.DateDeSignature.Format.IndexOf("YYYY"), 4)), -1)

                    ' A two-digit year gets the first two digits of the current year in front,
                    ' with "0" inserted for a single digit: year 9 becomes those two digits, "0"
                    ' and "9". The concatenated string is converted back to Integer.
                    If intYear <> -1 AndAlso Not gRefMandatManuelle.DateDeSignature.Format.Contains("YYYY") Then
                        intYear = CStr(Now.Year).Substring(0, 2) & If(intYear.ToString.Length >= 2, "", "0") & intYear
                    End If

                    ' Any part that did not convert makes the date fall back to fifteen days
                    ' before now, with a message.
                    If intDay = -1 OrElse intMonth = -1 OrElse intYear = -1 Then

                        dtDate = Now.AddDays(-15)
                        transactionCourante.Messages.Add("L'indicateur de date de signature ne correspond pas aux valeurs attendues")

                    Else

                        ' A day or month out of range, such as month 13, makes the Date
                        ' constructor throw, which ends in the Catch.
                        dtDate = New Date(intYear, intMonth, intDay)

                    End If

                Else

                    ' No usable date text: the same fifteen-day fallback, with a message only when
                    ' a date was configured.
                    If gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee Then
                        transactionCourante.Messages.Add("L'indicateur de date de signature ne correspond pas aux valeurs attendues")
                    End If

                    dtDate = Now.AddDays(-15)

                End If

                ' Offline search over the in-memory tables; a match returns from inside the loop,
                ' no match falls through to creation.
                If gblnModeSansAcces Then

                    Dim strNomMandatWithoutIncrement As String

                    ' The "++" prefix is ignored once migration is over or when the indicator says
                    ' 0; during migration with any other indicator it is kept.
                    If Not Now <= gDateFinMigration OrElse intMigration = 0 Then
                        If strNomMandat.StartsWith("++") Then
                            strNomMandatWithoutIncrement = strNomMandat.Substring(2)
                        Else
                            strNomMandatWithoutIncrement = strNomMandat
                        End If
                    Else
                        strNomMandatWithoutIncrement = strNomMandat
                    End If

                    strNomMandatWithoutIncrement = strNomMandatWithoutIncrement.Trim


                    ' Candidates are the in-memory SDD_MANDAT rows of this domiciliation plus the
                    ' SDD_MANDAT_REF rows whose MANDAT_REF equals the name without prefix.
                    Dim lstDRW As New List(Of DataRowView)(BaseDeDonnees.RecupererDonneesBaseMemoire(New Object() {intCodeDomici}, New String() {CHAMP_DOD_CODE}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT, True))
                    lstDRW.AddRange(BaseDeDonnees.RecupererDonneesBaseMemoire(New Object() {strNomMandatWithoutIncrement}, New String() {CHAMP_MANDAT_REF}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT_REF, True))

                    If lstDRW.Count > 0 Then

                        For Each drwMand As DataRowView In lstDRW

                            ' strReferenceFixe is what the five-argument GetReferenceMandat
                            ' returns for this row's DATE_CREATION, MANDAT_DATE_SIGN and
                            ' NUM_INCREMENT_CONVERSION with the current 06 and 07 lines,
                            ' upper-cased; its "++" is then stripped under the same rule as the
                            ' built name.
                            strReferenceFixe = GetReferenceMandat(CDate(drwMand("DATE_CREATION")), CDate(drwMand(CHAMP_MANDAT_DATE_SIGN)), tr.LigneRemise06, tr.LigneRemise07, TransformeCInt(drwMand(CHAMP_NUM_INCREMENT_CONVERSION), 0)).ToUpper.Trim
                            strReferenceFixe = If((Now <= gDateFinMigration AndAlso intMigration <> 0) OrElse Not strReferenceFixe.StartsWith("++"), strReferenceFixe, strReferenceFixe.Substring(2)).Trim

                            ' The stored reference is stripped under the same rule, so "++X" on
                            ' record matches "X" built from the file once migration is over.
                            Dim strMandatRefWithoutIncrement = If((Now <= gDateFinMigration AndAlso intMigration <> 0) OrElse Not TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True).StartsWith("++"), TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True), TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True).Substring(2)).Trim

                            Dim blnCorrespond As Boolean = True

                            ' A row is a candidate when its reference equals the recomputed one or
                            ' the built name; the third test, used while the name still begins
                            ' with "++", accepts the built name minus its first two characters.
                            If (strMandatRefWithoutIncrement.ToUpper = strReferenceFixe OrElse strMandatRefWithoutIncrement.ToUpper = strNomMandatWithoutIncrement OrElse (strNomMandatWithoutIncrement.StartsWith("++") AndAlso strMandatRefWithoutIncrement = strNomMandat.Substring(2).Trim)) Then

                                ' Recipient, termination and ICS checks: a mismatch rejects the
                                ' whole transaction only when the stored reference is exactly the
                                ' built name; otherwise the row is skipped and the search goes on.
                                ' The recipient test compares without prefix, the other two
                                ' against strNomMandat as built.
                                If CInt(drwMand("DOD_CODE")) <> intCodeDomici Then
                                    If strMandatRefWithoutIncrement.ToUpper = strNomMandatWithoutIncrement Then
                                        transactionCourante.Messages.Add("La référence du mandat '" & TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True) & "' est associée à un autre destinataire.")
                                        Return Nothing
                                    Else
                                        blnCorrespond = False
                                    End If
                                End If

                                If CBool(drwMand(CHAMP_MANDAT_TERMINE)) Then
                                    If TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True).ToUpper = strNomMandat Then
                                        transactionCourante.Messages.Add("Le mandat '" & TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True) & "' est obsolète.")
                                        Return Nothing
                                    Else
                                        blnCorrespond = False
                                    End If
                                End If

                                If CStr(drwMand(CHAMP_MANDAT_ICS)) <> strICS Then
                                    If TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True).ToUpper = strNomMandat Then
                                        transactionCourante.Messages.Add("Le mandat '" & TransformeCStr(drwMand(CHAMP_MANDAT_REF), False, True) & "' ne dépend pas de l'ICS courant '" & strICS & "'.")
                                        Return Nothing
                                    Else
                                        blnCorrespond = False
                                    End If
                                End If

                            Else
                                blnCorrespond = False
                            End If

                            ' Only an accepted row is used; a skipped one leaves blnCorrespond
                            ' False and the loop moves on to the next candidate.
                            If blnCorrespond Then

                                ' strETAT starts at RCUR; a mandate terminated by the file's
                                ' state below, and the FRST, FNAL and OOFF stored states, change
                                ' it.
                                strETAT = RCUR

                                ' When the file's state letter is final (L) and differs from the
                                ' stored ETAT_MANDAT, the mandate is marked terminated, both in
                                ' the pending SQL and in the in-memory row.
                                If gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee AndAlso strCodeEtat = FINAL AndAlso strCodeEtat <> TransformeCStr(drwMand(CHAMP_ETAT_MANDAT), False, True) Then
                                    transactionCourante.Messages.Add("Le mandat '" & drwMand(CHAMP_MANDAT_REF) & "' est défini comme FINAL dans le fichier à convertir. Passage en FINAL.")
                                    AddRequeteTransaction(String.Format("UPDATE MANDAT SET MANDAT_TERMINE = {0}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMand(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                                    strETAT = FNAL
                                    If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMand(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_MANDAT_TERMINE}, New Object() {True}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                        BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                                    End If
                                    AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMand(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Défini comme FINAL dans le fichier à convertir. Passage en FINAL."), ModuleSEPADebitDirect.BDD)
                                End If

                                ' Amendment outputs come from the matched row, after any FINAL
                                ' update above.
                                GetInfosAmendement(drwMand, blnOLD_UPDATE_CREDITOR_ICS, strOLD_CREDITOR_ICS, blnOLD_UPDATE_CREDITOR_NAME, strOLD_CREDITOR_NAME, blnOLD_UPDATE_DEST_IBAN, strOLD_DEST_IBAN, blnOLD_UPDATE_DEST_BIC)

                                ' Stored-state handling as in automatic mode; here FRST also
                                ' updates the in-memory row to RCUR, and FNAL and OOFF add
                                ' "Passage en état final" to the history.
                                Select Case TransformeCStr(drwMand(CHAMP_ETAT_MANDAT), False, True)

                                    Case "FRST"
                                        strETAT = FRST
                                        transactionCourante.Messages.Add("Le mandat '" & drwMand(CHAMP_MANDAT_REF) & "' est le premier d une série. Passage à l état -En cours d''utilisation (RCUR)-.")
                                        AddRequeteTransaction(String.Format("UPDATE MANDAT SET ETAT_MANDAT = 'RCUR', MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {0} AND DOD_CODE = {1} AND MANDAT_REF = '{2}'", intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMand("MANDAT_REF"))), ModuleSEPADebitDirect.BDD)
                                        If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMand(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_ETAT_MANDAT}, New Object() {RCUR}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                            BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                                        End If
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMand(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Première utilisation du mandat. Date d''exécution : " & dtExecution.ToShortDateString), ModuleSEPADebitDirect.BDD)
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMand(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage à l''état -En cours d''utilisation (RCUR)-"), ModuleSEPADebitDirect.BDD)

                                        AddRequeteTransaction(String.Format("UPDATE MANDAT SET DATE_EMISSION_FIRST = {0} WHERE MANDAT_REF = '{1}'", FormaterDate(dtExecution, False), EchapperTexteSql(drwMand(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)

                                        gstrReferenceCourante = drwMand(CHAMP_MANDAT_REF)
                                        Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                                        If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> drwMand(CHAMP_MANDAT_REF) Then mandatUsed = Nothing
                                        If mandatUsed Is Nothing Then
                                            mandatUsed = New MandatUtilise(drwMand(CHAMP_MANDAT_REF))
                                            lstMandatUtilise.Add(mandatUsed)
                                        End If
                                        If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then mandatUsed.DateEmissionFirst = dtExecution
                                        mandatUsed.FirstPresent = True


                                    Case "FNAL"
                                        transactionCourante.Messages.Add("Le mandat '" & drwMand(CHAMP_MANDAT_REF) & "' est le dernier de la série. Il est maintenant obsolète.")
                                        AddRequeteTransaction(String.Format("UPDATE MANDAT SET {0} = {1}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {2} AND DOD_CODE = {3} AND MANDAT_REF = '{4}'", CHAMP_MANDAT_TERMINE, True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMand(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                                        strETAT = FNAL
                                        If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMand(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_MANDAT_TERMINE}, New Object() {True}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                            BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                                        End If
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMand(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage en état final"), ModuleSEPADebitDirect.BDD)

                                    Case "OOFF"
                                        transactionCourante.Messages.Add("Le mandat '" & drwMand(CHAMP_MANDAT_REF) & "' est un mandat ponctuel. Il est maintenant obsolète.")
                                        AddRequeteTransaction(String.Format("UPDATE MANDAT SET {0} = {1}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {2} AND DOD_CODE = {3} AND MANDAT_REF = '{4}'", CHAMP_MANDAT_TERMINE, True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMand(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                                        If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMand(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_MANDAT_TERMINE}, New Object() {True}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                            BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                                        End If
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMand(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage en état final"), ModuleSEPADebitDirect.BDD)
                                        strETAT = OOFF

                                    Case Else

                                        gstrReferenceCourante = drwMand(CHAMP_MANDAT_REF)
                                        Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                                        If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> drwMand(CHAMP_MANDAT_REF) Then mandatUsed = Nothing
                                        If mandatUsed Is Nothing Then
                                            mandatUsed = New MandatUtilise(drwMand(CHAMP_MANDAT_REF))
                                            lstMandatUtilise.Add(mandatUsed)
                                        End If
                                        If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then
                                            Dim dateearly As Object = drwMand(CHAMP_DATE_EMISSION_FIRST)
                                            mandatUsed.DateEmissionFirst = If(dateearly IsNot DBNull.Value AndAlso dateearly IsNot Nothing, CDate(dateearly), Now.AddDays(-7).Date)
                                        End If

                                        mandatUsed.RcurPresent = True

                                        ' Only this offline recurrent case adds ID_MANDAT to
                                        ' _lstRefMandatUsed, and only when it is not empty.
                                        If Not IsEmpty(drwMand(CHAMP_ID_MANDAT), True) Then
                                            _lstRefMandatUsed.Add(drwMand(CHAMP_ID_MANDAT))
                                        End If

                                End Select

                                ' tr.Migration: 1 and 0 from the file win; an unknown indicator
                                ' takes the mandate's stored MIGRATION flag.
                                Select Case intMigration
                                    Case 1
                                        tr.Migration = True
                                    Case 0
                                        tr.Migration = False
                                    Case Else
                                        tr.Migration = TransformeCBool(drwMand(CHAMP_MIGRATION))
                                End Select

                                ' The signature date comes from the file only when DateDeSignature
                                ' is configured (dtDate, possibly the fifteen-day fallback);
                                ' otherwise the stored MANDAT_DATE_SIGN is returned.
                                dtSignature = If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, drwMand(CHAMP_MANDAT_DATE_SIGN), dtDate)
                                intIdMandat = CInt(drwMand(CHAMP_ID_MANDAT))
                                Return drwMand(CHAMP_MANDAT_REF)
                            End If
                        Next

                    End If

                Else

                    ' Connected search by MANDAT_REF equal to the built name or REFERENCE_FIXE
                    ' equal to the prefix, with single quotes doubled.
                    Dim strReq As String = "SELECT * FROM MANDAT WHERE MANDAT_REF = '" & strNomMandat.Replace("'", "''") & "' OR REFERENCE_FIXE = '" & strNomPrefixe.Replace("'", "''") & "'"

                    ' With a "++" name, rows stored without the prefix are found too; both added
                    ' conditions compare against strNomPrefixe minus its first two characters.
                    If strNomMandat.StartsWith("++") Then strReq &= " OR REFERENCE_FIXE = '" & strNomPrefixe.Substring(2).Replace("'", "''") & "' OR MANDAT_REF = '" & strNomPrefixe.Substring(2).Replace("'", "''") & "'"

                    Dim mandatTable As DataTable = BaseDeDonnees.RecupererDonneesBase(strReq, ModuleSEPADebitDirect.BDD)

                    If mandatTable.Rows.Count > 0 Then

                        ' Each row goes through the same match and checks as the offline loop; the
                        ' first accepted row is used and returned.
                        Dim dv As New DataView(mandatTable)
                        For Each drwMandat In dv

                            ' Recomputed reference for this row; its "++" is stripped into a
                            ' separate variable below instead of overwriting it.
                            strReferenceFixe = GetReferenceMandat(CDate(drwMandat("DATE_CREATION")), CDate(drwMandat(CHAMP_MANDAT_DATE_SIGN)), tr.LigneRemise06, tr.LigneRemise07, TransformeCInt(drwMandat(CHAMP_NUM_INCREMENT_CONVERSION), 0)).ToUpper.Trim

                            Dim blnCorrespond As Boolean = True

                            Dim strMandatRefWithoutIncrement = If((Now <= gDateFinMigration AndAlso intMigration <> 0) OrElse Not TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True).StartsWith("++"), TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True), TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True).Substring(2)).Trim
                            Dim strNomMandatWithoutIncrement = If((Now <= gDateFinMigration AndAlso intMigration <> 0) OrElse Not strNomMandat.StartsWith("++"), strNomMandat, strNomMandat.Substring(2)).Trim
                            Dim strReferenceFixeWithoutIncement = If((Now <= gDateFinMigration AndAlso intMigration <> 0) OrElse Not strReferenceFixe.StartsWith("++"), strReferenceFixe, strReferenceFixe.Substring(2)).Trim

                            If (strMandatRefWithoutIncrement.ToUpper = strReferenceFixeWithoutIncement OrElse strMandatRefWithoutIncrement.ToUpper = strNomMandatWithoutIncrement OrElse (strNomMandatWithoutIncrement.StartsWith("++") AndAlso strMandatRefWithoutIncrement = strNomMandat.Substring(2).Trim)) Then

                                If CInt(drwMandat("DOD_CODE")) <> intCodeDomici Then
                                    If strMandatRefWithoutIncrement.ToUpper = strNomMandatWithoutIncrement Then
                                        transactionCourante.Messages.Add("La référence du mandat '" & TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True) & "' est associée à un autre destinataire.")
                                        Return Nothing
                                    Else
                                        blnCorrespond = False
                                    End If
                                End If

                                If CBool(drwMandat(CHAMP_MANDAT_TERMINE)) Then
                                    If TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True).ToUpper = strNomMandat Then
                                        transactionCourante.Messages.Add("Le mandat '" & TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True) & "' est obsolète.")
                                        Return Nothing
                                    Else
                                        blnCorrespond = False
                                    End If
                                End If

                                If CStr(drwMandat(CHAMP_MANDAT_ICS)) <> strICS Then
                                    If TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True).ToUpper = strNomMandat Then
                                        transactionCourante.Messages.Add("Le mandat '" & TransformeCStr(drwMandat(CHAMP_MANDAT_REF), False, True) & "' ne dépend pas de l'ICS courant '" & strICS & "'.")
                                        Return Nothing
                                    Else
                                        blnCorrespond = False
                                    End If
                                End If

                            Else
                                blnCorrespond = False
                            End If

                            If blnCorrespond Then

                                strETAT = RCUR
                                If gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee AndAlso strCodeEtat = FINAL AndAlso strCodeEtat <> TransformeCStr(drwMandat(CHAMP_ETAT_MANDAT), False, True) Then
                                    transactionCourante.Messages.Add("Le mandat '" & drwMandat(CHAMP_MANDAT_REF) & "' est défini comme FINAL dans le fichier à convertir. Passage en FINAL.")
                                    AddRequeteTransaction(String.Format("UPDATE MANDAT SET MANDAT_TERMINE = {0}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)
                                    strETAT = FNAL
                                    If BaseDeDonnees.UpdateDonneesMemoire(New Object() {intNO_EMETTEUR, intCodeDomici, drwMandat(CHAMP_MANDAT_REF)}, New String() {CHAMP_SOC_CODE, CHAMP_DOD_CODE, CHAMP_MANDAT_REF}, New String() {CHAMP_MANDAT_TERMINE}, New Object() {True}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) <= 0 Then
                                        BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                                    End If
                                    AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Défini comme FINAL dans le fichier à convertir. Passage en FINAL."), ModuleSEPADebitDirect.BDD)
                                End If

                                GetInfosAmendement(drwMandat, blnOLD_UPDATE_CREDITOR_ICS, strOLD_CREDITOR_ICS, blnOLD_UPDATE_CREDITOR_NAME, strOLD_CREDITOR_NAME, blnOLD_UPDATE_DEST_IBAN, strOLD_DEST_IBAN, blnOLD_UPDATE_DEST_BIC)
                                ' MANDAT updates for this branch are collected and run by
                                ' ExecuterTransaction; history rows and DATE_EMISSION_FIRST go
                                ' through AddRequeteTransaction.
                                Dim lstRequetes As New List(Of String)

                                Select Case TransformeCStr(drwMandat(CHAMP_ETAT_MANDAT), False, True)

                                    Case "FRST"
                                        strETAT = FRST
                                        transactionCourante.Messages.Add("Le mandat '" & drwMandat(CHAMP_MANDAT_REF) & "' est le premier d une série.")
                                        lstRequetes.Add(String.Format("UPDATE MANDAT SET ETAT_MANDAT = 'RCUR', MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {0} AND DOD_CODE = {1} AND MANDAT_REF = '{2}'", intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))))
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Première utilisation du mandat. Date d''exécution : " & dtExecution.ToShortDateString), ModuleSEPADebitDirect.BDD)
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage à l''état -En cours d''utilisation (RCUR)- car premier d''une série"), ModuleSEPADebitDirect.BDD)

                                        AddRequeteTransaction(String.Format("UPDATE MANDAT SET DATE_EMISSION_FIRST = {0} WHERE MANDAT_REF = '{1}'", FormaterDate(dtExecution, False), EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))), ModuleSEPADebitDirect.BDD)

                                        gstrReferenceCourante = drwMandat(CHAMP_MANDAT_REF)
                                        Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                                        If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> drwMandat(CHAMP_MANDAT_REF) Then mandatUsed = Nothing
                                        If mandatUsed Is Nothing Then
                                            mandatUsed = New MandatUtilise(drwMandat(CHAMP_MANDAT_REF))
                                            lstMandatUtilise.Add(mandatUsed)
                                        End If
                                        If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then mandatUsed.DateEmissionFirst = dtExecution
                                        mandatUsed.FirstPresent = True

                                    Case "FNAL"
                                        transactionCourante.Messages.Add("Le mandat '" & drwMandat(CHAMP_MANDAT_REF) & "' est le dernier de la série. Il est maintenant obsolète.")
                                        lstRequetes.Add(String.Format("UPDATE MANDAT SET {0} = {1}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {2} AND DOD_CODE = {3} AND MANDAT_REF = '{4}'", CHAMP_MANDAT_TERMINE, True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))))
                                        strETAT = FNAL
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage en état final car dernier d une série."), ModuleSEPADebitDirect.BDD)
                                    Case "OOFF"
                                        transactionCourante.Messages.Add("Le mandat '" & drwMandat(CHAMP_MANDAT_REF) & "' est un mandat ponctuel. Il est maintenant obsolète.")
                                        lstRequetes.Add(String.Format("UPDATE MANDAT SET MANDAT_TERMINE = {0}, MANDAT_LAST_DATE_USE = NOW() WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", True, intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))))
                                        strETAT = OOFF
                                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drwMandat(CHAMP_ID_MANDAT), gstrNomUtilisateurProfilEnCours, "Passage en état final"), ModuleSEPADebitDirect.BDD)
                                    Case Else
                                        gstrReferenceCourante = drwMandat(CHAMP_MANDAT_REF)
                                        Dim mandatUsed As MandatUtilise = lstMandatUtilise.Find(AddressOf FindMandatUtilise)
                                        If mandatUsed IsNot Nothing AndAlso mandatUsed.ReferenceMandat <> drwMandat(CHAMP_MANDAT_REF) Then mandatUsed = Nothing
                                        If mandatUsed Is Nothing Then
                                            mandatUsed = New MandatUtilise(drwMandat(CHAMP_MANDAT_REF))
                                            lstMandatUtilise.Add(mandatUsed)
                                        End If
                                        If mandatUsed.DateEmissionFirst = #12:00:00 AM# Then
                                            Dim dateearly As Object = drwMandat(CHAMP_DATE_EMISSION_FIRST)
                                            mandatUsed.DateEmissionFirst = If(dateearly IsNot DBNull.Value AndAlso dateearly IsNot Nothing, CDate(dateearly), Now.AddDays(-7).Date)
                                        End If
                                        mandatUsed.RcurPresent = True

                                        lstRequetes.Add(String.Format("UPDATE MANDAT SET MANDAT_LAST_DATE_USE = {0} WHERE SOC_CODE = {1} AND DOD_CODE = {2} AND MANDAT_REF = '{3}'", FormaterDate(Now, True), intNO_EMETTEUR, intCodeDomici, EchapperTexteSql(drwMandat(CHAMP_MANDAT_REF))))
                                End Select
                                ExecuterTransaction(lstRequetes, ModuleSEPADebitDirect.BDD)

                                ' Same tr.Migration rule as the offline branch.
                                Select Case intMigration
                                    Case 1
                                        tr.Migration = True
                                    Case 0
                                        tr.Migration = False
                                    Case Else
                                        tr.Migration = TransformeCBool(drwMandat(CHAMP_MIGRATION))
                                End Select

                                dtSignature = If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, drwMandat(CHAMP_MANDAT_DATE_SIGN), dtDate)
                                intIdMandat = CInt(drwMandat(CHAMP_ID_MANDAT))
                                Return drwMandat(CHAMP_MANDAT_REF)

                            End If

                        Next

                    End If

                End If

                ' No accepted candidate: creation follows unless blocked by configuration or by
                ' the mandate limit.
                If gblnBloquerCreationMandats Then
                    transactionCourante.Messages.Add("Aucun mandat n'a été trouvé. Dû au paramétrage, il n'y aura pas de nouveau mandat inséré")
                    Return Nothing
                End If

                ' A mandate created from here is sent as FRST.
                strETAT = FRST

                If Not gintLimitMandat <= 0 Then
                    If gintNbMandat >= gintLimitMandat Then
                        transactionCourante.Messages.Add("Limite de nombre de mandats atteintes.")
                        Return Nothing
                    End If
                End If

                ' Once migration is over, or when the file says 0, the "++" prefix is removed from
                ' both the name and the stored prefix before insertion.
                If Now > gDateFinMigration OrElse intMigration = 0 Then

                    If strNomMandat.StartsWith("++") Then

                        strNomMandat = strNomMandat.Substring(2)
                        strNomPrefixe = strNomPrefixe.Substring(2)

                    End If

                End If

                transactionCourante.Messages.Add("Le mandat spécifié n'existe pas. Création du mandat '" & strNomMandat & "'.")
                transactionCourante.MandatCree = 1
                intCreationMandat += 1
                ' Re-applies the increment undone after the rule loop, so NUM_INCREMENT_CONVERSION
                ' holds the number an INCREMENT_AUTOMATIQUE rule put into the name.
                gintIncrementAuto += 1

                ' An empty name, for instance when every rule read an empty 07 line, rejects the
                ' transaction.
                If IsEmpty(strNomMandat, True) Then
                    transactionCourante.Messages.Add("La référence du nouveau mandat créé est vide, la conversion a été annulée")
                    Return Nothing
                End If

                If Not gblnModeSansAcces Then

                    ' Placeholders: {5} MIGRATION is true for indicator 1 or unknown, {6} the
                    ' signature date (file or now minus fifteen days), {7} MANDAT_TERMINE true
                    ' only when the file state is FINAL, {8} ETAT_MANDAT from the file or RCUR,
                    ' {9} the increment. A result of zero or less is reported as an existing
                    ' reference and MandatCree goes back to 0.
                    If ExecuterRequete(String.Format("INSERT INTO MANDAT (SOC_CODE, MANDAT_REF, MANDAT_TYPE, MANDAT_DATE_SIGN, MANDAT_LAST_DATE_USE, DOD_CODE, ETAT_MANDAT, MIGRATION,MANDAT_ICS, REFERENCE_FIXE, MANDAT_TERMINE,NUM_INCREMENT_CONVERSION) " & _
                                      "VALUES ({0},'{1}','Récurrent',{6},NOW(),{2},'{8}',{5},'{3}', '{4}',{7},{9})", intNO_EMETTEUR, strNomMandat.Replace("'", "''"), intCodeDomici, EchapperTexteSql(strICS), strNomPrefixe.Replace("'", "''"), (intMigration = 1 OrElse intMigration = -1), FormaterDate(If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, Now.AddDays(-15), dtDate), False), strCodeEtat = FINAL, If(Not gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee OrElse strCodeEtat Is Nothing, RCUR, strCodeEtat), gintIncrementAuto), ModuleSEPADebitDirect.BDD, False, , Not gblnModeSansAcces) <= 0 Then
                        transactionCourante.Messages.Add("Un mandat avec cette référence existe déjà.")
                        transactionCourante.MandatCree = 0
                        Return Nothing
                    End If
                Else
                    ' Offline, the statement goes to AddRequeteTransaction; a False result is
                    ' handled like the failed insert above.
                    If Not AddRequeteTransaction(String.Format("INSERT INTO MANDAT (SOC_CODE, MANDAT_REF, MANDAT_TYPE, MANDAT_DATE_SIGN, MANDAT_LAST_DATE_USE, DOD_CODE, ETAT_MANDAT, MIGRATION,MANDAT_ICS, REFERENCE_FIXE, MANDAT_TERMINE,NUM_INCREMENT_CONVERSION) " & _
                                                         "VALUES ({0},'{1}','Récurrent',{6},NOW(),{2},'{8}',{5},'{3}', '{4}',{7},{9})", intNO_EMETTEUR, strNomMandat.Replace("'", "''"), intCodeDomici, EchapperTexteSql(strICS), strNomPrefixe.Replace("'", "''"), (intMigration = 1 OrElse intMigration = -1), FormaterDate(If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, Now.AddDays(-15), dtDate), False), strCodeEtat = FINAL, If(Not gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee OrElse strCodeEtat Is Nothing, RCUR, strCodeEtat), gintIncrementAuto), ModuleSEPADebitDirect.BDD, False) Then
                        transactionCourante.Messages.Add("Un mandat avec cette référence existe déjà.")
                        transactionCourante.MandatCree = 0
                        Return Nothing
                    End If
                End If

                ' Counts only mandates whose insert went through.
                gintNbMandat += 1

                ' The transaction's migration flag follows the same rule as the MIGRATION column
                ' just written.
                tr.Migration = (intMigration = 1 OrElse intMigration = -1)
                intIdMandat = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModuleSEPADebitDirect.BDD)
                If gblnModeSansAcces Then
                    ' In-memory copy including REFERENCE_FIXE, DATE_CREATION and
                    ' NUM_INCREMENT_CONVERSION, the fields the offline search reads to recompute a
                    ' reference; SDD_MANDAT_REF is tried only when the SDD_MANDAT insert fails.
                    If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {CHAMP_ID_MANDAT, CHAMP_SOC_CODE, CHAMP_MANDAT_REF, CHAMP_MANDAT_TYPE, CHAMP_MANDAT_DATE_SIGN, CHAMP_MANDAT_LAST_DATE_USE, CHAMP_DOD_CODE, CHAMP_ETAT_MANDAT, CHAMP_MIGRATION, CHAMP_MANDAT_ICS, CHAMP_REFERENCE_FIXE, CHAMP_DATE_CREATION, CHAMP_MANDAT_TERMINE, CHAMP_NUM_INCREMENT_CONVERSION}, New Object() {intIdMandat, intNO_EMETTEUR, strNomMandat, "Récurrent", If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, Now.AddDays(-15), dtDate), Now, intCodeDomici, If(Not gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee OrElse strCodeEtat Is Nothing, RCUR, strCodeEtat), (intMigration = 1 OrElse intMigration = -1), strICS, strNomPrefixe, Now, strCodeEtat = FINAL, gintIncrementAuto}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT) Then
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {CHAMP_ID_MANDAT, CHAMP_SOC_CODE, CHAMP_MANDAT_REF, CHAMP_MANDAT_TYPE, CHAMP_MANDAT_DATE_SIGN, CHAMP_MANDAT_LAST_DATE_USE, CHAMP_DOD_CODE, CHAMP_ETAT_MANDAT, CHAMP_MIGRATION, CHAMP_MANDAT_ICS, CHAMP_REFERENCE_FIXE, CHAMP_DATE_CREATION, CHAMP_MANDAT_TERMINE, CHAMP_NUM_INCREMENT_CONVERSION}, New Object() {intIdMandat, intNO_EMETTEUR, strNomMandat, "Récurrent", If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, Now.AddDays(-15), dtDate), Now, intCodeDomici, If(Not gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee OrElse strCodeEtat Is Nothing, RCUR, strCodeEtat), (intMigration = 1 OrElse intMigration = -1), strICS, strNomPrefixe, Now, strCodeEtat = FINAL, gintIncrementAuto}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT_REF) Then
                            BaseDeDonnees.PurgeBddMemoire(ModuleSEPADebitDirect.BDD)
                        End If
                    End If
                End If

                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Création du mandat."), ModuleSEPADebitDirect.BDD)
                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Signature du mandat au " & If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, Now.AddDays(-15), dtDate).ToShortDateString), ModuleSEPADebitDirect.BDD)
                AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Première utilisation du mandat. Date d''exécution : " & dtExecution.ToShortDateString), ModuleSEPADebitDirect.BDD)

                ' State history: the RCUR move unless the file gave FINAL, in which case two rows
                ' record the FINAL state and the termination.
                If Not gRefMandatManuelle.IndicateurEtat.IsInfoRenseignee OrElse strCodeEtat Is Nothing OrElse strCodeEtat <> FINAL Then
                    AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Passage à l''état -En cours d''utilisation (RCUR)-"), ModuleSEPADebitDirect.BDD)
                Else
                    AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Défini comme FINAL dans le fichier à convertir. Passage en FINAL."), ModuleSEPADebitDirect.BDD)
                    AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", intIdMandat, gstrNomUtilisateurProfilEnCours, "Mandat maintenant obsolète car son état était FINAL."), ModuleSEPADebitDirect.BDD)
                End If

                ' DATE_EMISSION_FIRST is the execution date, matched on the final name after any
                ' prefix removal.
                AddRequeteTransaction(String.Format("UPDATE MANDAT SET DATE_EMISSION_FIRST = {0} WHERE MANDAT_REF = '{1}'", FormaterDate(dtExecution, False), strNomMandat.Replace("'", "''")), ModuleSEPADebitDirect.BDD)
                lstMandatUtilise.Add(New MandatUtilise(strNomMandat, dtExecution, True))
                _intNbMandatCree += 1
                ' Same signature date as the one written into MANDAT_DATE_SIGN.
                dtSignature = If(Not gRefMandatManuelle.DateDeSignature.IsDateSignatureRenseignee, Now.AddDays(-15), dtDate)
                Return strNomMandat

            End If

        Catch ex As Exception

            ' ex.ToString puts the exception type, message and stack trace into the transaction
            ' message; ByRef outputs set before the failure are not reset.
            transactionCourante.Messages.Add("Erreur lors de la récupération ou génération de la référence du mandat : " & ex.ToString)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Converts any value to text, Nothing and DBNull giving an empty string, and doubles single
    ''' quotes so the text fits inside a '...' SQL literal: l'état becomes l''état.
    ''' </summary>
    Private Shared Function EchapperTexteSql(ByVal valeur As Object) As String
        Return Convert.ToString(valeur).Replace("'", "''")
    End Function

#End Region

End Class
