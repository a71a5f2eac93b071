' Saves the mandate being edited in the form to the SEPA direct debit database, choosing the B2B
' or standard database from blnIsB2b in every call. EnregistrerDonneesMandat does one of three
' things: it updates a single mandate, applies only the changed fields to a multi-selection of
' mandates, or inserts a new mandate after a duplicate-reference check. Each path writes
' HISTO_MANDAT rows, under the current profile name, for the changes it makes. Both edit paths
' queue their statements and run them in one ExecuterTransaction call, while the creation path
' runs each statement on its own. After the database work the attached document is uploaded,
' replaced or removed, keyed on intMandatAModifier, which the creation path first sets to the new
' row's id.
Imports System.Windows.Forms
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General

Partial Public Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. l'ICS becomes
    ''' l''ICS; Nothing comes back as Nothing, which VB concatenation treats as an empty string.
    ''' </summary>
    Private Shared Function EchapperSql(ByVal strValeur As String) As String
        If strValeur Is Nothing Then Return Nothing
        Return strValeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns False only when a new mandate's reference already exists; every other completed path
    ''' returns True, including an unchanged multi-selection and a failed document upload. It reads
    ''' form state set elsewhere: objSaisieMandat for the entered values, intMandatAModifier and
    ''' lstIndicesMandatAModifier for the target, and the ...Debut fields for the values shown when
    ''' editing started.
    ''' </summary>
    Private Function EnregistrerDonneesMandat() As Boolean

        Dim strRequeteSql As String = Nothing
        Dim strRequeteSqlColl As New List(Of String)
        Dim dtResultat As DataTable
        Dim drMandat As DataRow
        Dim strRequeteICSnew As String
        Dim blnPremier As Boolean
        Dim dtResult As DataTable
        Dim strColumns As String
        Dim intIdMandat As Integer
        Dim dr As DataRowView

        ' A positive id means edit mode; zero or below means create mode.
        If intMandatAModifier > 0 Then

            strRequeteSqlColl = New List(Of String)
            ' Single-mandate edit: a missing list or a list with at most one entry comes here, and
            ' all five columns are rewritten whether or not they changed.
            If lstIndicesMandatAModifier Is Nothing OrElse lstIndicesMandatAModifier.Count <= 1 Then
                ' MandatObsolete goes into the SQL as TRUE or FALSE through ToUpper; a signature
                ' date equal to Nothing, the default Date, is stored as NULL instead of being
                ' formatted.
                strRequeteSql = "UPDATE MANDAT SET " _
                                                 & " MANDAT_TYPE= '" & EchapperSql(objSaisieMandat.TypeMandat) _
                                                 & "',  MANDAT_ICS= '" & EchapperSql(objSaisieMandat.ICSMandat) _
                                                 & "',  MANDAT_TERMINE=" & objSaisieMandat.MandatObsolete.ToString.ToUpper _
                                                 & ",  ETAT_MANDAT= '" & EchapperSql(objSaisieMandat.EtatMandat) _
                                                 & "', "
                If objSaisieMandat.DateSignatureMandat = Nothing Then
                    strRequeteSql &= " MANDAT_DATE_SIGN= NULL "
                Else
                    strRequeteSql &= " MANDAT_DATE_SIGN= " & FormaterDate(objSaisieMandat.DateSignatureMandat, False) & " "
                End If
                strRequeteSql &= " WHERE ID_MANDAT= " & intMandatAModifier & ";"
                strRequeteSqlColl.Add(strRequeteSql)

                ' A migrated mandate in FRST is flagged for migration again, with
                ' MIGRATION_EFFECTUEE reset to FALSE.
                If objSaisieMandat.MandatMigre AndAlso objSaisieMandat.EtatMandat = objEtatMandat.EtatMandat.FRST.Code Then
                    strRequeteSql = "UPDATE MANDAT SET MIGRATION=TRUE, " _
                                                 & " MIGRATION_EFFECTUEE=FALSE " _
                                                 & " WHERE ID_MANDAT=" & intMandatAModifier.ToString
                    strRequeteSqlColl.Add(strRequeteSql)
                End If

                ' The stored row is read now, before the queued UPDATEs run at the end, so it
                ' still holds the old values that the history checks below compare against.
                drMandat = RecupererDonneesDataRow("SELECT * FROM MANDAT WHERE ID_MANDAT = " & intMandatAModifier, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), Nothing, True, -1, Nothing, Nothing)
                ' History rows are queued only for values that really differ from the stored row;
                ' the text depends on which way the terminated flag moved.
                If TransformeCBool(drMandat("MANDAT_TERMINE")) <> objSaisieMandat.MandatObsolete Then
                    If objSaisieMandat.MandatObsolete Then
                        strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intMandatAModifier, EchapperSql(gstrNomUtilisateurProfilEnCours), "Le mandat est terminé"))
                    Else
                        strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intMandatAModifier, EchapperSql(gstrNomUtilisateurProfilEnCours), "Le mandat est remis en fonction"))
                    End If
                End If

                ' Only FRST, RCUR and FNAL have a history text; any other new state changes the
                ' column without adding a history row. The doubled quotes in the RCUR text are
                ' already escaped for SQL.
                If TransformeCStr(drMandat("ETAT_MANDAT"), False, True) <> objSaisieMandat.EtatMandat Then
                    Select Case objSaisieMandat.EtatMandat
                        Case "FRST"
                            strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intMandatAModifier, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage en état first"))
                        Case "RCUR"
                            strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intMandatAModifier, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage à l''état -En cours d''utilisation (RCUR)-"))
                        Case "FNAL"
                            strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intMandatAModifier, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage en état final"))
                    End Select
                End If

                ' Any difference in signature date queues a row built from the entered date,
                ' including when that date is being cleared.
                If TransformeCDateTime(drMandat("MANDAT_DATE_SIGN")) <> objSaisieMandat.DateSignatureMandat Then
                    strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intMandatAModifier, EchapperSql(gstrNomUtilisateurProfilEnCours), "Signature du mandat au " & objSaisieMandat.DateSignatureMandat.ToShortDateString))
                End If

                ' When the ICS changes on a mandate not in FRST, the previous ICS from the stored
                ' row is kept in OLD_CREDITOR_ICS and OLD_UPDATE_CREDITOR_ICS is set. This
                ' statement runs after the main UPDATE, which has already written the same new
                ' ICS.
                If objSaisieMandat.ICSMandat <> drMandat("MANDAT_ICS").ToString AndAlso objSaisieMandat.EtatMandat <> "FRST" Then
                    strRequeteICSnew = "UPDATE MANDAT SET " _
                                            & "OLD_UPDATE_CREDITOR_ICS=TRUE, " _
                                            & "OLD_CREDITOR_ICS='" & EchapperSql(drMandat("MANDAT_ICS").ToString) & "', " _
                                            & "MANDAT_ICS='" & EchapperSql(objSaisieMandat.ICSMandat) & "' " _
                                            & "WHERE ID_MANDAT=" & intMandatAModifier & ";"

                    strRequeteSqlColl.Add(strRequeteICSnew)
                End If

            Else
                ' Multi-selection edit: if none of the five values differs from its starting
                ' value, nothing is written and True is returned at once, which also skips the
                ' document step. Dates are compared as short date strings, so only the day counts.
                If dtSigDebut.ToShortDateString = objSaisieMandat.DateSignatureMandat.ToShortDateString AndAlso _
                        strICSDebut = objSaisieMandat.ICSMandat AndAlso _
                        strTypeDebut = objSaisieMandat.TypeMandat AndAlso _
                        strEtatDebut = objSaisieMandat.EtatMandat AndAlso _
                        objSaisieMandat.MandatObsolete = blnObosoleteDebut Then

                    Return True
                End If
                ' Loads the ICS of every mandate in one query so each selected id can be looked up
                ' in memory below. Each id in the list must be present, or Select(...)(0) fails.
                strRequeteSql = "SELECT MANDAT_ICS, ID_MANDAT FROM MANDAT;"
                dtResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSql, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

                ' Builds one shared SET clause that holds only the columns whose entered value
                ' differs from its starting value; blnPremier decides whether a comma is needed.
                ' For example, a changed type and state give SET MANDAT_TYPE='...',
                ' ETAT_MANDAT='...'. The early return above uses the same five comparisons, so at
                ' least one column is always present.
                strColumns = "UPDATE MANDAT SET "
                blnPremier = True
                If strTypeDebut <> objSaisieMandat.TypeMandat Then
                    strColumns = strColumns & " MANDAT_TYPE= '" & EchapperSql(objSaisieMandat.TypeMandat) & "'"
                    blnPremier = False
                End If
                If strICSDebut <> objSaisieMandat.ICSMandat Then
                    If Not blnPremier Then strColumns = strColumns & ", "
                    strColumns = strColumns & " MANDAT_ICS= '" & EchapperSql(objSaisieMandat.ICSMandat) & "'"
                    blnPremier = False
                End If
                If strEtatDebut <> objSaisieMandat.EtatMandat Then
                    If Not blnPremier Then strColumns = strColumns & ", "
                    strColumns = strColumns & " ETAT_MANDAT= '" & EchapperSql(objSaisieMandat.EtatMandat) & "'"
                    blnPremier = False
                End If
                ' Same day-level comparison as the early return; a date equal to Nothing becomes
                ' NULL.
                If dtSigDebut.ToShortDateString <> objSaisieMandat.DateSignatureMandat.ToShortDateString Then
                    If Not blnPremier Then strColumns = strColumns & ", "
                    If objSaisieMandat.DateSignatureMandat = Nothing Then
                        strColumns = strColumns & " MANDAT_DATE_SIGN= NULL "
                    Else
                        strColumns = strColumns & " MANDAT_DATE_SIGN= " & FormaterDate(objSaisieMandat.DateSignatureMandat, False) & " "
                    End If
                    blnPremier = False
                End If
                If blnObosoleteDebut <> objSaisieMandat.MandatObsolete Then
                    If Not blnPremier Then strColumns = strColumns & ", "
                    ' The Boolean is concatenated directly, so it reaches the SQL in VB's text
                    ' form, True or False.
                    strColumns = strColumns & " MANDAT_TERMINE= " & objSaisieMandat.MandatObsolete
                    blnPremier = False
                End If
                ' For each selected mandate the queue receives, in this order: an optional ICS
                ' archive update, the shared column update, an optional migration flag, then the
                ' history rows.
                For Each intIdMandat In lstIndicesMandatAModifier
                    ' Same ICS archiving rule as the single edit, but the old ICS comes from the
                    ' preloaded dtResult table.
                    If objSaisieMandat.ICSMandat <> dtResult.Select("ID_MANDAT=" & intIdMandat)(0).Item("MANDAT_ICS").ToString AndAlso objSaisieMandat.EtatMandat <> "FRST" Then
                        strRequeteICSnew = "UPDATE MANDAT SET " _
                                                & "OLD_UPDATE_CREDITOR_ICS=TRUE, " _
                                                & "OLD_CREDITOR_ICS='" & EchapperSql(dtResult.Select("ID_MANDAT=" & intIdMandat)(0).Item("MANDAT_ICS").ToString) & "', " _
                                                & "MANDAT_ICS='" & EchapperSql(objSaisieMandat.ICSMandat) & "' " _
                                                & "WHERE ID_MANDAT=" & intIdMandat & ";"

                        strRequeteSqlColl.Add(strRequeteICSnew)
                    End If
                    strRequeteSql = strColumns & " WHERE ID_MANDAT= " & intIdMandat & ";"
                    strRequeteSqlColl.Add(strRequeteSql)

                    If objSaisieMandat.MandatMigre AndAlso objSaisieMandat.EtatMandat = objEtatMandat.EtatMandat.FRST.Code Then
                        strRequeteSql = "UPDATE MANDAT SET MIGRATION=TRUE, " _
                                                     & " MIGRATION_EFFECTUEE=FALSE " _
                                                     & " WHERE ID_MANDAT=" & intIdMandat
                        strRequeteSqlColl.Add(strRequeteSql)
                    End If

                    ' History comparisons here use the in-memory copy of the row from the B2B or
                    ' standard mandate table, not a fresh database read.
                    dr = RecupererDonneesDataRowMemoire(New Object() {intIdMandat}, {"ID_MANDAT"}, If(blnIsB2b, ListeBDDMemoire.SDD_B2B_MANDAT, ListeBDDMemoire.SDD_MANDAT))

                    If TransformeCBool(dr("MANDAT_TERMINE")) <> objSaisieMandat.MandatObsolete Then
                        If objSaisieMandat.MandatObsolete Then
                            strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Le mandat est terminé"))
                        Else
                            strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Le mandat est remis en fonction"))
                        End If
                    End If

                    If TransformeCStr(dr("ETAT_MANDAT"), False, True) <> objSaisieMandat.EtatMandat Then
                        Select Case objSaisieMandat.EtatMandat
                            Case "FRST"
                                strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage en état first"))
                            Case "RCUR"
                                strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage à l''état -En cours d''utilisation (RCUR)-"))
                            Case "FNAL"
                                strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage en état final"))
                        End Select
                    End If

                    ' Signature history is considered only when the starting date differs from the
                    ' entered one, and then only for mandates whose own stored date also differs;
                    ' an entered date equal to Nothing is recorded as supprimée.
                    If dtSigDebut <> objSaisieMandat.DateSignatureMandat.ToShortDateString Then
                        If TransformeCDateTime(dr("MANDAT_DATE_SIGN")) <> objSaisieMandat.DateSignatureMandat Then
                            strRequeteSqlColl.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Signature du mandat " & If(objSaisieMandat.DateSignatureMandat = Nothing, "supprimée", " au " & objSaisieMandat.DateSignatureMandat.ToShortDateString)))
                        End If
                    End If

                Next
            End If

            ' The queued statements of either edit path are sent together, in the order they were
            ' added.
            ExecuterTransaction(strRequeteSqlColl, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), Nothing)
        Else
            'verif reference doublon
            dtResultat = New DataTable
            ' Create mode: the reference must not exist yet in MANDAT; the query filters on
            ' MANDAT_REF only, not on SOC_CODE.
            strRequeteSql = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & EchapperSql(objSaisieMandat.ReferenceMandat) & "';"
            dtResultat = RecupererDonneesBase(strRequeteSql, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
            ' A Nothing result is treated the same as no match, so the insert goes ahead.
            If IsNothing(dtResultat) OrElse dtResultat.Rows.Count = 0 Then


                ' A new mandate gets SOC_CODE from the selected company id as a quoted literal,
                ' MANDAT_FIRST '1', a NULL last-use date, and DOD_CODE from the destination
                ' account id, written unquoted.
                strRequeteSql = "INSERT INTO MANDAT " _
                    & "( " _
                    & " SOC_CODE, " _
                    & " MANDAT_REF, " _
                    & " MANDAT_TYPE, " _
                    & " ETAT_MANDAT, " _
                    & " MANDAT_DATE_SIGN, " _
                    & " MANDAT_FIRST, " _
                    & " MANDAT_LAST_DATE_USE, " _
                    & " MANDAT_ICS, " _
                    & " DOD_CODE " _
                    & ") VALUES ( '" _
                    & General.gintSocieteSelectionne & "', '" _
                    & EchapperSql(objSaisieMandat.ReferenceMandat) & "', '" _
                    & EchapperSql(objSaisieMandat.TypeMandat) & "', '" _
                    & EchapperSql(objSaisieMandat.EtatMandat) & "', "
                If IsNothing(objSaisieMandat.DateSignatureMandat) OrElse objSaisieMandat.DateSignatureMandat = Nothing Then
                    strRequeteSql &= " NULL, "
                Else
                    strRequeteSql &= " " & FormaterDate(objSaisieMandat.DateSignatureMandat, False) & ", "
                End If
                strRequeteSql &= "'1', " _
                    & "NULL, '" _
                    & EchapperSql(objSaisieMandat.ICSMandat) & "', " _
                    & objSaisieMandat.IdentifiantCompteDestinataire.ToString() & _
                    ");"

                ' Unlike the edit paths, the insert and each history row are separate
                ' ExecuterRequete calls, not grouped in one ExecuterTransaction call.
                ExecuterRequete(strRequeteSql, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                ' The id of the row just inserted links the history rows that follow.
                intIdMandat = RecupererDonneeIdDernierChampInserer(If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), -1, Nothing, Nothing)
                ' A creation entry citing FIRST is always written, whatever the entered state;
                ' RCUR or FNAL then add a transition entry, and FRST adds nothing more.
                ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Création du mandat, état du mandat à -Première utilisation (FIRST)-"), If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                If objSaisieMandat.DateSignatureMandat <> Nothing Then
                    ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Signature du mandat au " & objSaisieMandat.DateSignatureMandat.ToShortDateString), If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                End If
                Select Case objSaisieMandat.EtatMandat
                    Case "RCUR"
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage à l''état -En cours d''utilisation (RCUR)-"), If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                    Case "FNAL"
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Passage du mandat en final"), If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                End Select
                ' A mandate created already terminated also gets a terminated entry.
                If objSaisieMandat.MandatObsolete Then
                    ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", intIdMandat, EchapperSql(gstrNomUtilisateurProfilEnCours), "Le mandat est terminé"), If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                End If

            Else
                'erreur reference déjà existante
                AlerteAfficherMessage(8159, objSaisieMandat.ReferenceMandat, "", "")
                Return False
            End If
            ' The new id is read back by reference into intMandatAModifier so the document step,
            ' which updates by that id, targets the new row. Rows(0) relies on the insert having
            ' succeeded.
            strRequeteSql = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & EchapperSql(objSaisieMandat.ReferenceMandat) & "';"
            dtResultat = RecupererDonneesBase(strRequeteSql, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
            intMandatAModifier = CInt(dtResultat.Rows(0).Item("ID_MANDAT"))
        End If

        ' Document step, run only when the attachment was changed in the form.
        If blnIsMandatDematModifie Then
            ' A selected file outside the application's temp folder is treated as a new upload. An
            ' empty selection, or a file inside that temp folder, goes to the Else branch, which
            ' removes the attachment.
            If Not IsEmpty(strSelectedFile, True) AndAlso IO.Path.GetDirectoryName(strSelectedFile).ToLower <> (My.Application.Info.DirectoryPath & "\temp").ToLower Then
                WebBrowserVisu.Dispose()
                Dim strMD5hash As String = Nothing
                strMD5hash = TurboDLL.GestionDesFichiers.CalculHashRapideFichier(strSelectedFile, String.Empty)
                ' Uploads only when the file exists and there is either no current attachment or
                ' one whose NOM_FICHIER differs from the selected path. If the same file is
                ' already attached, it is left untouched.
                If (drMandatDemat Is Nothing AndAlso IO.File.Exists(strSelectedFile)) OrElse _
                        (Not drMandatDemat Is Nothing AndAlso TransformeCStr(drMandatDemat("NOM_FICHIER"), False, True) <> strSelectedFile AndAlso IO.File.Exists(strSelectedFile)) Then
                    If Not drMandatDemat Is Nothing Then
                        DebitDirect.SuppressionMandatDemat(CStr(drMandatDemat("ID")))
                    End If
                    ' The content sent comes from btFile, not from re-reading strSelectedFile,
                    ' while the hash is computed from the file on disk.
                    Dim strRetour As String = DebitDirect.AjoutMandatDemat(Convert.ToBase64String(btFile), IO.Path.GetFileName(strSelectedFile), strMD5hash, blnIsB2b, cbLecteur.EditValue.ToString(), TextEditCurrentPath.EditValue.ToString())

                    ' A returned id that does not start with -1 is stored on the mandate.
                    ' Otherwise an alert is shown, the link is cleared and True is still returned,
                    ' and the mandate changes above remain saved.
                    If Not strRetour Is Nothing AndAlso Not strRetour.StartsWith("-1") Then
                        ExecuterRequete("UPDATE MANDAT SET ID_MANDAT_DEMAT = '" & EchapperSql(strRetour) & "' WHERE ID_MANDAT = " & intMandatAModifier, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                    Else
                        AlerteAfficherMessage(89702, "", "", "")
                        ExecuterRequete("UPDATE MANDAT SET ID_MANDAT_DEMAT = NULL WHERE ID_MANDAT = " & intMandatAModifier, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                        Return True
                    End If

                End If
            Else
                ' Removes the old attachment, if there is one, and clears the link on the mandate.
                If Not drMandatDemat Is Nothing Then
                    DebitDirect.SuppressionMandatDemat(CStr(drMandatDemat("ID")))
                End If
                ExecuterRequete("UPDATE MANDAT SET ID_MANDAT_DEMAT = NULL WHERE ID_MANDAT = " & intMandatAModifier, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
            End If
        End If

        Return True
    End Function

    Public Sub backupCheminMandat()

    End Sub
    Public Sub getLastCheminMandat()

    End Sub

End Class
