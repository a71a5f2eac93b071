' Builds the grid's source table of bank accounts that can still be added to the group named by
' strGroupe, for the company in gintSocieteSelectionne and the module in gstrModuleSelectionne.
' RecupererElements picks a SQL query by module and loads the result into the form field
' objTableDonneesSourceGrille, replacing the table it held before. It then finds the rows already
' tagged with strGroupe and collects their distinct ID_COMPTE values. Every row carrying one of
' those account codes is deleted and the deletions are committed, so only accounts outside the
' group remain. strGroupe, gintSocieteSelectionne and gstrModuleSelectionne must be set before the
' call.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.ControlRemplisseur
Imports TurboDLL.Plan
Imports TurboDLL.BaseDeDonnees

Partial Public Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The result is the new contents of objTableDonneesSourceGrille, not a return value. Every
    ''' branch follows the same three steps: query, gather the account codes already in strGroupe,
    ''' then delete those accounts. The branches differ only in the SQL text, in the marker column
    ''' (DEST_REPERE or BENEF_REPERE) and in the database passed to RecupererDonneesBase. A change
    ''' to the filtering steps has to be made in each branch.
    ''' </summary>
    Private Sub RecupererElements()
        Dim strReq As String = ""
        Dim strListeId As String
        Dim objRowToDelete() As DataRow
        Dim objRowToConserve() As DataRow
        Dim intIndex As Integer

        ' If the module matches none of the cases, nothing runs and objTableDonneesSourceGrille
        ' keeps whatever it already held.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                ' One row per account (DOMICILIATION_DESTINATAIRE) of each recipient linked to the
                ' company. Because REPERE_DESTINATAIRE is LEFT JOINed, an account with no marker
                ' still appears with a null DEST_REPERE, and an account with several markers
                ' appears once per marker. RIBIBAN here joins the four domiciliation parts with +,
                ' not an IBAN.
                strReq = "SELECT (DESTINATAIRE.ID_DEST & DOMICILIATION_DESTINATAIRE.DOD_CODE) AS ID, " & _
                    " DESTINATAIRE.DEST_CODE AS CODE, " & _
                    " DESTINATAIRE.DEST_RS AS RS, " & _
                    " DESTINATAIRE.ID_DEST AS ID_ELEMENT, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_AGENCE AS COMPTE, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_CB + DOMICILIATION_DESTINATAIRE.DOD_CG + DOMICILIATION_DESTINATAIRE.DOD_COMPTE + DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS RIBIBAN, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_CODE AS ID_COMPTE, " & _
                    " REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE " & _
                    " FROM (((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " LEFT JOIN REPERE_DESTINATAIRE  ON  DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE) " & _
                    " WHERE (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ") " & _
                    " ORDER BY DESTINATAIRE.DEST_CODE, DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE;"

                ' Replaces the whole table held by the field, so rows removed by an earlier call
                ' are back until the filtering below runs again.
                objTableDonneesSourceGrille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModulePrelevement.BDD)

                ' Selects the rows whose marker equals the current group. Single quotes in
                ' strGroupe are doubled so the filter expression stays valid: a group named O'Neil
                ' gives DEST_REPERE='O''Neil'. Rows with a null marker never match the = test.
                objRowToConserve = objTableDonneesSourceGrille.Select("DEST_REPERE='" & Replace(strGroupe, "'", "''") & "'", "DEST_REPERE").Clone
                ' Starts as Nothing rather than an empty string. VB's & treats Nothing as empty,
                ' so the first append still works, and Nothing later signals that no row matched.
                strListeId = Nothing
                ' Suspends notifications, index upkeep and constraint checks on the table while
                ' rows are deleted; EndLoadData below restores them.
                objTableDonneesSourceGrille.BeginLoadData()
                For intIndex = 0 To objRowToConserve.Length - 1
                    ' Appends each account code only once. The search includes the surrounding
                    ' quotes, so '12' is not found inside '112'. For codes 5, 7, 5 the list grows
                    ' to '5', then '5','7', and the second 5 is skipped.
                    If strListeId Is Nothing OrElse
                        strListeId.IndexOf("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "'") = -1 Then
                        strListeId = strListeId & ("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "',")
                    End If
                Next

                ' Skips the deletion when no row belongs to the group. An empty IN () list would
                ' not be a valid filter expression.
                If Not Microsoft.VisualBasic.IsNothing(strListeId) Then
                    ' Drops the trailing comma: '5','7', becomes '5','7'.
                    strListeId = strListeId.Substring(0, strListeId.Length - 1)
                    ' Deletes by account code rather than deleting the group rows found above.
                    ' This also removes the rows of the same account that carry another marker or
                    ' none, so an account already in the group disappears entirely from the list.
                    objRowToDelete = objTableDonneesSourceGrille.Select("ID_COMPTE in (" & strListeId & ")", "ID_COMPTE")
                    For intIndex = 0 To objRowToDelete.Length - 1
                        objRowToDelete(intIndex).Delete()
                    Next
                    ' Commits the deletions so the deleted rows leave the table instead of staying
                    ' in the Deleted state. This also clears any other pending row state on the
                    ' freshly loaded table.
                    objTableDonneesSourceGrille.AcceptChanges()
                End If
                ' Runs even when nothing was deleted, so the BeginLoadData above is always closed.
                objTableDonneesSourceGrille.EndLoadData()
            ' Same columns as the debit query, with RIBIBAN taken from the IBAN column, plus
            ' mandate columns. The INNER JOIN on MANDAT and the WHERE clause keep only accounts
            ' that have a signed, recurring mandate not marked as terminated. An account with
            ' several such mandates yields several rows. NB_MANDAT is returned as an empty string
            ' column.
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                strReq = "SELECT (DESTINATAIRE.ID_DEST & DOMICILIATION_DESTINATAIRE.DOD_CODE) AS ID, " & _
                    " DESTINATAIRE.DEST_CODE AS CODE, " & _
                    " DESTINATAIRE.DEST_RS AS RS, " & _
                    " DESTINATAIRE.ID_DEST AS ID_ELEMENT, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_AGENCE AS COMPTE, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_IBAN AS RIBIBAN, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_CODE AS ID_COMPTE, " & _
                    " MANDAT.MANDAT_ICS AS MANDAT_ICS, " & _
                    " MANDAT.ID_MANDAT AS ID_MANDAT, " & _
                    " MANDAT.MANDAT_REF AS MANDAT_REF, " & _
                    " MANDAT.MANDAT_TYPE AS MANDAT_TYPE, " & _
                    " MANDAT.MANDAT_DATE_SIGN AS MANDAT_DATE_SIGN, " & _
                    " '' AS NB_MANDAT, " & _
                    " REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE " & _
                    " FROM ((((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE=MANDAT.DOD_CODE) " & _
                    " LEFT JOIN REPERE_DESTINATAIRE  ON  DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE) " & _
                    " WHERE (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (DOMICILIATION_DESTINATAIRE.DOD_CODE=MANDAT.DOD_CODE) " & _
                    " AND (MANDAT.MANDAT_DATE_SIGN IS NOT NULL) " & _
                    " AND (MANDAT.MANDAT_TYPE='Récurrent') " & _
                    " AND (MANDAT.MANDAT_TERMINE=False) " & _
                    " AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ") " & _
                    " ORDER BY DESTINATAIRE.DEST_CODE, DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE;"

                ' Reads from the database tied to the SEPA direct debit module.
                objTableDonneesSourceGrille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)

                ' Group rows are found on DEST_REPERE, as in the debit branch, so recipients of
                ' every recipient-based module share one marker column name.
                objRowToConserve = objTableDonneesSourceGrille.Select("DEST_REPERE='" & Replace(strGroupe, "'", "''") & "'", "DEST_REPERE").Clone
                strListeId = Nothing
                objTableDonneesSourceGrille.BeginLoadData()
                For intIndex = 0 To objRowToConserve.Length - 1
                    ' Duplicates are frequent here because each mandate produces its own row for
                    ' the same ID_COMPTE.
                    If strListeId Is Nothing OrElse
                        strListeId.IndexOf("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "'") = -1 Then
                        strListeId = strListeId & ("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "',")
                    End If
                Next

                If Not Microsoft.VisualBasic.IsNothing(strListeId) Then
                    strListeId = strListeId.Substring(0, strListeId.Length - 1)
                    ' Removes every mandate row of an account that is already in the group, not
                    ' only the rows carrying the group marker.
                    objRowToDelete = objTableDonneesSourceGrille.Select("ID_COMPTE in (" & strListeId & ")", "ID_COMPTE")
                    For intIndex = 0 To objRowToDelete.Length - 1
                        objRowToDelete(intIndex).Delete()
                    Next
                    ' Deleted rows are purged from the table before the grid uses it.
                    objTableDonneesSourceGrille.AcceptChanges()
                End If
                objTableDonneesSourceGrille.EndLoadData()
            ' The SQL text is the same as in the SEPA direct debit branch; only the database
            ' passed below differs.
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strReq = "SELECT (DESTINATAIRE.ID_DEST & DOMICILIATION_DESTINATAIRE.DOD_CODE) AS ID, " & _
                    " DESTINATAIRE.DEST_CODE AS CODE, " & _
                    " DESTINATAIRE.DEST_RS AS RS, " & _
                    " DESTINATAIRE.ID_DEST AS ID_ELEMENT, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_AGENCE AS COMPTE, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_IBAN AS RIBIBAN, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_CODE AS ID_COMPTE, " & _
                    " MANDAT.MANDAT_ICS AS MANDAT_ICS, " & _
                    " MANDAT.ID_MANDAT AS ID_MANDAT, " & _
                    " MANDAT.MANDAT_REF AS MANDAT_REF, " & _
                    " MANDAT.MANDAT_TYPE AS MANDAT_TYPE, " & _
                    " MANDAT.MANDAT_DATE_SIGN AS MANDAT_DATE_SIGN, " & _
                    " '' AS NB_MANDAT, " & _
                    " REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE " & _
                    " FROM ((((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE=MANDAT.DOD_CODE) " & _
                    " LEFT JOIN REPERE_DESTINATAIRE  ON  DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE) " & _
                    " WHERE (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (DOMICILIATION_DESTINATAIRE.DOD_CODE=MANDAT.DOD_CODE) " & _
                    " AND (MANDAT.MANDAT_DATE_SIGN IS NOT NULL) " & _
                    " AND (MANDAT.MANDAT_TYPE='Récurrent') " & _
                    " AND (MANDAT.MANDAT_TERMINE=False) " & _
                    " AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ") " & _
                    " ORDER BY DESTINATAIRE.DEST_CODE, DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE;"

                ' Reads from the B2B module's database, so the same query runs against different
                ' data.
                objTableDonneesSourceGrille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                ' Same marker column and quote doubling as in the other recipient branches.
                objRowToConserve = objTableDonneesSourceGrille.Select("DEST_REPERE='" & Replace(strGroupe, "'", "''") & "'", "DEST_REPERE").Clone
                strListeId = Nothing
                objTableDonneesSourceGrille.BeginLoadData()
                For intIndex = 0 To objRowToConserve.Length - 1
                    If strListeId Is Nothing OrElse
                        strListeId.IndexOf("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "'") = -1 Then
                        strListeId = strListeId & ("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "',")
                    End If
                Next

                If Not Microsoft.VisualBasic.IsNothing(strListeId) Then
                    strListeId = strListeId.Substring(0, strListeId.Length - 1)
                    ' Every row of an account already in the group is removed, whatever its
                    ' mandate.
                    objRowToDelete = objTableDonneesSourceGrille.Select("ID_COMPTE in (" & strListeId & ")", "ID_COMPTE")
                    For intIndex = 0 To objRowToDelete.Length - 1
                        objRowToDelete(intIndex).Delete()
                    Next
                    objTableDonneesSourceGrille.AcceptChanges()
                End If
                objTableDonneesSourceGrille.EndLoadData()
            ' Beneficiary version of the debit query: tables, keys and the marker column
            ' (BENEF_REPERE) come from the BENEFICIAIRE side. The output aliases CODE, RS,
            ' ID_ELEMENT, COMPTE, RIBIBAN and ID_COMPTE match the recipient branches. RIBIBAN is
            ' again the four joined domiciliation parts.
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                strReq = "SELECT (BENEFICIAIRE.ID_BENEF & DOMICILIATION_BENEFICIAIRE.DOB_CODE) AS ID, " & _
                    " BENEFICIAIRE.BENEF_CODE AS CODE, " & _
                    " BENEFICIAIRE.BENEF_RS AS RS, " & _
                    " BENEFICIAIRE.ID_BENEF AS ID_ELEMENT, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE AS COMPTE, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_CB + DOMICILIATION_BENEFICIAIRE.DOB_CG + DOMICILIATION_BENEFICIAIRE.DOB_COMPTE + DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS RIBIBAN, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_CODE AS ID_COMPTE, " & _
                    " REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE " & _
                    " FROM (((BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF) " & _
                    " INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " LEFT JOIN REPERE_BENEFICIAIRE  ON  DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE) " & _
                    " WHERE (SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " AND (DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " AND (SOCIETE_BENEFICIAIRE.SOC_CODE=" & gintSocieteSelectionne & ") " & _
                    " ORDER BY BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE;"

                ' Reads from the transfer module's database.
                objTableDonneesSourceGrille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD)

                ' Filters on BENEF_REPERE because the beneficiary query names its marker column
                ' that way. Using DEST_REPERE here would fail, since that column does not exist in
                ' this table.
                objRowToConserve = objTableDonneesSourceGrille.Select("BENEF_REPERE='" & Replace(strGroupe, "'", "''") & "'", "BENEF_REPERE").Clone
                strListeId = Nothing

                objTableDonneesSourceGrille.BeginLoadData()
                For intIndex = 0 To objRowToConserve.Length - 1
                    If strListeId Is Nothing OrElse
                        strListeId.IndexOf("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "'") = -1 Then
                        ' Builds the same quoted, comma-separated list of distinct account codes
                        ' as the other branches.
                        strListeId = strListeId & ("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "',")
                    End If
                Next

                If Not Microsoft.VisualBasic.IsNothing(strListeId) Then
                    strListeId = strListeId.Substring(0, strListeId.Length - 1)
                    ' The deletion still uses ID_COMPTE, which every query aliases the same way.
                    objRowToDelete = objTableDonneesSourceGrille.Select("ID_COMPTE in (" & strListeId & ")", "ID_COMPTE")
                    For intIndex = 0 To objRowToDelete.Length - 1
                        objRowToDelete(intIndex).Delete()
                    Next
                    objTableDonneesSourceGrille.AcceptChanges()
                End If
                objTableDonneesSourceGrille.EndLoadData()
            ' Same joins as the transfer query, but RIBIBAN holds the beneficiary's IBAN column
            ' instead of the four joined parts.
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                strReq = "SELECT (BENEFICIAIRE.ID_BENEF & DOMICILIATION_BENEFICIAIRE.DOB_CODE) AS ID, " & _
                    " BENEFICIAIRE.BENEF_CODE AS CODE, " & _
                    " BENEFICIAIRE.BENEF_RS AS RS, " & _
                    " BENEFICIAIRE.ID_BENEF AS ID_ELEMENT, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE AS COMPTE, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_IBAN AS RIBIBAN, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_CODE AS ID_COMPTE, " & _
                    " REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE " & _
                    " FROM (((BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF) " & _
                    " INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " LEFT JOIN REPERE_BENEFICIAIRE  ON  DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE) " & _
                    " WHERE (SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " AND (DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " AND (SOCIETE_BENEFICIAIRE.SOC_CODE=" & gintSocieteSelectionne & ") " & _
                    " ORDER BY BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE;"

                ' Reads from the SEPA credit transfer module's database.
                objTableDonneesSourceGrille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

                ' Beneficiary branches select group members on BENEF_REPERE.
                objRowToConserve = objTableDonneesSourceGrille.Select("BENEF_REPERE='" & Replace(strGroupe, "'", "''") & "'", "BENEF_REPERE").Clone
                strListeId = Nothing
                objTableDonneesSourceGrille.BeginLoadData()
                For intIndex = 0 To objRowToConserve.Length - 1
                    If strListeId Is Nothing OrElse
                        strListeId.IndexOf("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "'") = -1 Then
                        strListeId = strListeId & ("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "',")
                    End If
                Next

                If Not Microsoft.VisualBasic.IsNothing(strListeId) Then
                    strListeId = strListeId.Substring(0, strListeId.Length - 1)
                    ' An account already in the group loses all its rows, including those with
                    ' other markers.
                    objRowToDelete = objTableDonneesSourceGrille.Select("ID_COMPTE in (" & strListeId & ")", "ID_COMPTE")
                    For intIndex = 0 To objRowToDelete.Length - 1
                        objRowToDelete(intIndex).Delete()
                    Next
                    objTableDonneesSourceGrille.AcceptChanges()
                End If
                objTableDonneesSourceGrille.EndLoadData()
            ' Recipient query with the IBAN, plus QXBAN and three settings read from the marker
            ' row: modification accepted, immediate payment and days before expiry. Because
            ' REPERE_DESTINATAIRE is LEFT JOINed, these three columns are null for accounts
            ' without a marker.
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strReq = "SELECT (DESTINATAIRE.ID_DEST & DOMICILIATION_DESTINATAIRE.DOD_CODE) AS ID, " & _
                    " DESTINATAIRE.DEST_CODE AS CODE, " & _
                    " DESTINATAIRE.DEST_RS AS RS, " & _
                    " DESTINATAIRE.ID_DEST AS ID_ELEMENT, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_AGENCE AS COMPTE, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_IBAN AS RIBIBAN, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_QXBAN AS QXBAN, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_CODE AS ID_COMPTE, " & _
                    " REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE, " & _
                    " REPERE_DESTINATAIRE.MODIF_MONTANT_ACCEPTEE AS MODIF_MONTANT, " & _
                    " REPERE_DESTINATAIRE.PAIEMENT_IMMEDIAT AS PAIEMENT_IMMEDIAT, " & _
                    " REPERE_DESTINATAIRE.NB_JOURS_AVANT_EXPIRATION AS NB_JOURS_AVANT_EXP " & _
                    " FROM (((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " LEFT JOIN REPERE_DESTINATAIRE  ON  DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE) " & _
                    " WHERE (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " & _
                    " AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ") " & _
                    " ORDER BY DESTINATAIRE.DEST_CODE, DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE;"

                ' Reads from the SEPAmail RUBIS module's database.
                objTableDonneesSourceGrille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                ' Each marker row carries its own settings, so one account can appear with
                ' different values under different groups.
                objRowToConserve = objTableDonneesSourceGrille.Select("DEST_REPERE='" & Replace(strGroupe, "'", "''") & "'", "DEST_REPERE").Clone
                strListeId = Nothing
                objTableDonneesSourceGrille.BeginLoadData()
                For intIndex = 0 To objRowToConserve.Length - 1
                    If strListeId Is Nothing OrElse
                        strListeId.IndexOf("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "'") = -1 Then
                        strListeId = strListeId & ("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "',")
                    End If
                Next

                If Not Microsoft.VisualBasic.IsNothing(strListeId) Then
                    strListeId = strListeId.Substring(0, strListeId.Length - 1)
                    ' Deleting by account code removes every row of that account, even rows whose
                    ' settings differ under another group.
                    objRowToDelete = objTableDonneesSourceGrille.Select("ID_COMPTE in (" & strListeId & ")", "ID_COMPTE")
                    For intIndex = 0 To objRowToDelete.Length - 1
                        objRowToDelete(intIndex).Delete()
                    Next
                    objTableDonneesSourceGrille.AcceptChanges()
                End If
                objTableDonneesSourceGrille.EndLoadData()
            ' Three modules share this branch and the same beneficiary query with the IBAN as
            ' RIBIBAN.
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule, AccesModules.ListeModule.ModuleVIREUR.ValeurModule, AccesModules.ListeModule.ModuleMT101.ValeurModule
                strReq = "SELECT (BENEFICIAIRE.ID_BENEF & DOMICILIATION_BENEFICIAIRE.DOB_CODE) AS ID, " & _
                    " BENEFICIAIRE.BENEF_CODE AS CODE, " & _
                    " BENEFICIAIRE.BENEF_RS AS RS, " & _
                    " BENEFICIAIRE.ID_BENEF AS ID_ELEMENT, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE AS COMPTE, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_IBAN AS RIBIBAN, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_CODE AS ID_COMPTE, " & _
                    " REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE " & _
                    " FROM (((BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF) " & _
                    " INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " LEFT JOIN REPERE_BENEFICIAIRE  ON  DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE) " & _
                    " WHERE (SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " AND (DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " & _
                    " AND (SOCIETE_BENEFICIAIRE.SOC_CODE=" & gintSocieteSelectionne & ") " & _
                    " ORDER BY BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE;"

                ' The database comes from ModuleVIRINT for all three modules in this case,
                ' including ModuleVIREUR and ModuleMT101.
                objTableDonneesSourceGrille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD)

                ' Group members are found on BENEF_REPERE, as in the other beneficiary branches.
                objRowToConserve = objTableDonneesSourceGrille.Select("BENEF_REPERE='" & Replace(strGroupe, "'", "''") & "'", "BENEF_REPERE").Clone
                strListeId = Nothing
                objTableDonneesSourceGrille.BeginLoadData()
                For intIndex = 0 To objRowToConserve.Length - 1
                    If strListeId Is Nothing OrElse
                        strListeId.IndexOf("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "'") = -1 Then
                        ' Codes already listed are skipped, so each one appears only once in the
                        ' IN list.
                        strListeId = strListeId & ("'" & objRowToConserve(intIndex).Item("ID_COMPTE").ToString & "',")
                    End If
                Next

                If Not Microsoft.VisualBasic.IsNothing(strListeId) Then
                    strListeId = strListeId.Substring(0, strListeId.Length - 1)
                    ' Removes all rows of the accounts already in the group, so they cannot be
                    ' offered again.
                    objRowToDelete = objTableDonneesSourceGrille.Select("ID_COMPTE in (" & strListeId & ")", "ID_COMPTE")
                    For intIndex = 0 To objRowToDelete.Length - 1
                        objRowToDelete(intIndex).Delete()
                    Next
                    objTableDonneesSourceGrille.AcceptChanges()
                End If
                ' Closes the load-data block opened before the loop; this is the last step,
                ' leaving the table with only the accounts still available for the group.
                objTableDonneesSourceGrille.EndLoadData()
        End Select
    End Sub


End Class
