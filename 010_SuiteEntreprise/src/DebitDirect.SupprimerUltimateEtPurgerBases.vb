' Deletes SEPA direct-debit reference data from the local database chosen by the B2B flag:
' ultimate debtor or creditor names, orphaned recipients and their links, expired mandates, and
' old remittance history. Every query is built as Jet/Access SQL text and goes through
' BaseDeDonnees, which either returns a DataTable or runs a statement or a batch of statements.
' Each deletion of an ultimate party first asks for confirmation with message 64081. It then
' checks that no dependent row still uses the name before running the DELETE. The purge routines
' delete child rows before parent rows, then clean up link rows left pointing at removed records.
' The routines read the module-level globals gintSocieteSelectionne, gintDelaiRappelExpMandat and
' gintDureeHistorique, and SDDPurgerBases updates the shared counter intDESTINATAIREsOK.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule


Partial Module DebitDirect

#Region "Supprimer Ultime Dbt"
    ''' <summary>
    ''' Deletes one ultimate_debtor row keyed by recipient id and name, but only after the user
    ''' confirms and no pending debit uses it. Returns True when the user confirms and no pending
    ''' debit blocks the deletion, even if no matching row existed. Returns False when the user
    ''' declines or when a debit still refers to the name.
    ''' </summary>
    Public Function SDDSupprimerultimatedebtor(ByVal intIdDEST As Integer, ByVal StrultdbtRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim StrSQL As String
        Dim Rs2 As DataTable
        Dim strReq1 As String
        Dim response As MsgBoxResult
        ' Message 64081 is treated as a yes/no prompt. Any answer other than Yes leaves the
        ' database untouched.
        response = AlerteAfficherMessage(64081, "", "", "")
        If response = DialogResult.Yes Then
            ' A debit with REDD_NUM still null has not yet been placed in a remittance, so it
            ' blocks removal. Single quotes are doubled so a name such as O'Brien stays inside the
            ' SQL literal.
            StrSQL = " SELECT * FROM DEBIT_DIRECT " & _
                                    " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                          " AND ID_DEST = " & intIdDEST & " AND REDD_NUM IS NULL;"

            Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

            ' A Nothing result takes the same path as zero rows, so the deletion proceeds.
            If (Rs2 Is Nothing) OrElse (Rs2.Rows.Count = 0) Then

                StrSQL = " SELECT * FROM ultimate_debtor " & _
                                        " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                              " AND ID_DEST = " & intIdDEST & " ; "


                Rs2 = Nothing
                Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
                ' The DELETE runs only when the preceding SELECT found at least one row. An
                ' unknown name therefore issues no statement and still returns True.
                If Not Rs2 Is Nothing AndAlso Rs2.Rows.Count <> 0 Then
                    If Rs2.Rows.Count <> 0 Then
                        strReq1 = " DELETE FROM ultimate_debtor " & _
                                        " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                              " AND ID_DEST = " & intIdDEST & " ; "

                        BaseDeDonnees.ExecuterRequete(strReq1, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                    End If
                End If
            Else
                'Des prélèvements sont associés
                AlerteAfficherMessage(1130, "", "", "")
                Return False
            End If

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Deletes ultimate_creditor rows for the currently selected company, matched on the ultcdt_RS
    ''' name. The name must not appear in any REMISE_CT row for that company. Return values follow
    ''' the same pattern as the three-argument overload, with message 1131 shown when the name is in
    ''' use.
    ''' </summary>
    Public Function SDDSupprimerultimatedebtor(ByVal StrUlDebRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim StrSQL As String
        Dim Rs2 As DataTable
        Dim strReq1 As String
        Dim response As MsgBoxResult
        response = AlerteAfficherMessage(64081, "", "", "")
        If response = DialogResult.Yes Then
            ' The dependency check is scoped by SOC_CODE, not by recipient. A name used under
            ' another company does not block deletion here.
            StrSQL = " SELECT * FROM REMISE_CT " & _
                                    " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                          " AND SOC_CODE = " & gintSocieteSelectionne & " ; "


            Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
            If (Rs2 Is Nothing) OrElse (Rs2.Rows.Count = 0) Then
                StrSQL = " SELECT * FROM ultimate_creditor " & _
                                        " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                              " AND SOC_CODE = " & gintSocieteSelectionne & " ; "


                Rs2 = Nothing
                Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
                If Not (Rs2 Is Nothing) AndAlso Rs2.Rows.Count <> 0 Then
                    If Rs2.Rows.Count <> 0 Then

                        ' This deletes all ultimate_creditor rows with this name for the selected
                        ' company, not just the first one found.
                        strReq1 = " DELETE FROM ultimate_creditor " & _
                                        " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                              " AND SOC_CODE = " & gintSocieteSelectionne & " ; "


                        BaseDeDonnees.ExecuterRequete(strReq1, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)

                    End If
                End If
            Else
                AlerteAfficherMessage(1131, "", "", "")
                Return False
            End If

        Else
            Return False
        End If

        Return True
    End Function
#End Region

#Region "Supprimer Ultime Crdt"
    ''' <summary>
    ''' Runs the same confirmation, pending-debit check and DELETE against DEBIT_DIRECT and
    ''' ultimate_debtor as the three-argument SDDSupprimerultimatedebtor, keyed by ID_DEST and
    ''' ultdbt_RS. It shows message 1130 when a pending debit exists.
    ''' </summary>
    Public Function SDDSupprimerultimatecreditor(ByVal intIdDEST As Integer, ByVal StrultdbtRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim StrSQL As String
        Dim Rs2 As DataTable
        Dim strReq1 As String
        Dim response As MsgBoxResult
        response = AlerteAfficherMessage(64081, "", "", "")
        If response = DialogResult.Yes Then
            StrSQL = " SELECT * FROM DEBIT_DIRECT " & _
                                    " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                          " AND ID_DEST = " & intIdDEST & " AND REDD_NUM IS NULL;"

            Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
            If (Rs2 Is Nothing) OrElse (Rs2.Rows.Count = 0) Then
                StrSQL = " SELECT * FROM ultimate_debtor " & _
                                        " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                              " AND ID_DEST = " & intIdDEST & " ; "


                Rs2 = Nothing
                Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
                If Not (Rs2 Is Nothing) AndAlso Rs2.Rows.Count <> 0 Then
                    If Rs2.Rows.Count <> 0 Then
                        strReq1 = " DELETE FROM ultimate_debtor " & _
                                        " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                              " AND ID_DEST = " & intIdDEST & " ; "

                        BaseDeDonnees.ExecuterRequete(strReq1, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
                    End If
                End If
            Else
                'Des prélèvements sont associés
                AlerteAfficherMessage(1130, "", "", "")
                Return False
            End If

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs the same confirmation, REMISE_CT check and DELETE from ultimate_creditor as the
    ''' two-argument SDDSupprimerultimatedebtor, scoped to gintSocieteSelectionne. It shows message
    ''' 1131 when the name is in use.
    ''' </summary>
    Public Function SDDSupprimerultimatecreditor(ByVal StrUlDebRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim StrSQL As String
        Dim Rs2 As DataTable
        Dim strReq1 As String
        Dim response As MsgBoxResult
        response = AlerteAfficherMessage(64081, "", "", "")
        If response = DialogResult.Yes Then
            StrSQL = " SELECT * FROM REMISE_CT " & _
                                    " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                          " AND SOC_CODE = " & gintSocieteSelectionne & " ; "


            Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
            If (Rs2 Is Nothing) OrElse (Rs2.Rows.Count = 0) Then
                StrSQL = " SELECT * FROM ultimate_creditor " & _
                                        " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                              " AND SOC_CODE = " & gintSocieteSelectionne & " ; "


                Rs2 = Nothing
                Rs2 = BaseDeDonnees.RecupererDonneesBase(StrSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
                If Not (Rs2 Is Nothing) AndAlso Rs2.Rows.Count <> 0 Then
                    If Rs2.Rows.Count <> 0 Then

                        strReq1 = " DELETE FROM ultimate_creditor " & _
                                        " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                              " AND SOC_CODE = " & gintSocieteSelectionne & " ; "


                        BaseDeDonnees.ExecuterRequete(strReq1, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)

                    End If
                End If
            Else
                AlerteAfficherMessage(1131, "", "", "")
                Return False
            End If

        Else
            Return False
        End If

        Return True
    End Function
#End Region

#Region "Destinataires/Domicilitions orphelins"
    ''' <summary>
    ''' Removes the selected company's recipient links and debits when blnSuppSoc is True. It then
    ''' deletes every recipient left with no company link, along with that recipient's domiciliation
    ''' and reference rows. With blnSuppSoc False it also drops recipients that have no
    ''' domiciliation, and then company links whose recipient no longer exists. Returns False only
    ''' when a check on ExecuterRequete returning -1, or a null lookup, stops it early.
    ''' </summary>
    Public Function SDDPurgerBases(ByVal blnIsB2B As Boolean, Optional blnSuppSoc As Boolean = True) As Boolean
        Dim i As Integer
        Dim Rs As DataTable
        Dim Sql As String = ""
        Dim tabSql() As String
        Dim intnbrows As Integer

        ' The links must go before the orphan query below, so that recipients used only by this
        ' company show up as unattached.
        If blnSuppSoc Then
            'Purger les SOCIETE_DESTINATAIRE
            Sql = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
            If BaseDeDonnees.ExecuterRequete(Sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = -1 Then Return False
            'Purger les DEBIT DIRECT
            Sql = "DELETE * FROM DEBIT_DIRECT WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
            If BaseDeDonnees.ExecuterRequete(Sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = -1 Then Return False
        End If

        'Récupérer les destinataires qui ne sont plus rattachés à aucune société
        Sql = "SELECT DISTINCTROW DESTINATAIRE.ID_DEST " & _
              "FROM DESTINATAIRE LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " & _
              "WHERE SOCIETE_DESTINATAIRE.ID_DEST Is Null;"
        Rs = BaseDeDonnees.RecupererDonneesBase(Sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
        If Rs Is Nothing Then Return False
        ' With zero orphans, the upper bound is -1, which gives empty arrays. The loop is skipped
        ' and the transactions receive no statements.
        ReDim tabSql(Rs.Rows.Count - 1)
        Dim tabSql2(Rs.Rows.Count - 1) As String
        Dim tabSql3(Rs.Rows.Count - 1) As String

        ' Each orphan id yields three parallel statements, one per table, all at the same index.
        ' For example, ID_DEST 42 produces deletes on DESTINATAIRE, DOMICILIATION_DESTINATAIRE and
        ' REPERE_DESTINATAIRE for 42.
        For i = 0 To Rs.Rows.Count - 1
            tabSql(i) = "DELETE * FROM DESTINATAIRE WHERE ID_DEST = " & Rs.Rows(i).Item("ID_DEST").ToString & ";"
            tabSql2(i) = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & Rs.Rows(i).Item("ID_DEST").ToString & ";"
            tabSql3(i) = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & Rs.Rows(i).Item("ID_DEST").ToString & ";"
        Next

        'Suppression des destinataires
        BaseDeDonnees.ExecuterTransaction(tabSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))
        ' The three tables are cleared in separate transactions. A failure in one does not roll
        ' back the others, and none of the three results is checked.
        BaseDeDonnees.ExecuterTransaction(tabSql2, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))
        BaseDeDonnees.ExecuterTransaction(tabSql3, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

        ' This second pass runs only when the company links were kept. It reuses i and Rs from the
        ' first pass.
        If Not blnSuppSoc Then

            'Récupérer les destinataires qui ne sont pas rattachés à une domiciliation
            Sql = "SELECT DISTINCTROW DESTINATAIRE.ID_DEST  " & _
                  "FROM DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                  "WHERE DOMICILIATION_DESTINATAIRE.ID_DEST Is Null;"

            ' The SELECT text is first passed to ExecuterRequete, and a -1 result from that call
            ' ends the purge with False before the rows are fetched.
            If BaseDeDonnees.ExecuterRequete(Sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = -1 Then Return False
            Rs = Nothing
            Rs = BaseDeDonnees.RecupererDonneesBase(Sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
            If Rs Is Nothing Then Return False
            Dim tabSql4(Rs.Rows.Count - 1) As String

            For i = 0 To Rs.Rows.Count - 1
                tabSql4(i) = "DELETE * FROM DESTINATAIRE WHERE ID_DEST = " & Rs.Rows(i).Item("ID_DEST").ToString & ";"
            Next

            'Suppression des destinataires
            intnbrows = BaseDeDonnees.ExecuterTransaction(tabSql4, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))
            ' ExecuterTransaction's result is taken as the number of recipients removed. It is
            ' subtracted from the shared counter intDESTINATAIREsOK only when positive, so a zero
            ' or negative result leaves the counter unchanged.
            If intnbrows > 0 Then intDESTINATAIREsOK = intDESTINATAIREsOK - intnbrows

            'Récupérer les enregistrements société qui ne sont plus rattachés à des destinataires existants
            Sql = "SELECT DISTINCTROW SOCIETE_DESTINATAIRE.ID_DEST, SOCIETE_DESTINATAIRE.SOC_CODE " & _
                  "" & _
                  " FROM SOCIETE_DESTINATAIRE LEFT JOIN DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                  "WHERE DESTINATAIRE.ID_DEST Is Null;"

            If BaseDeDonnees.ExecuterRequete(Sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = -1 Then Return False
            Rs = Nothing
            Rs = BaseDeDonnees.RecupererDonneesBase(Sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
            If Rs Is Nothing Then Return False
            Dim tabSql5(Rs.Rows.Count - 1) As String

            For i = 0 To Rs.Rows.Count - 1
                ' Each link is deleted by its ID_DEST and SOC_CODE pair, so only the exact
                ' orphaned link row goes. Valid links from other companies to other recipients are
                ' untouched.
                tabSql5(i) = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE ID_DEST = " & Rs.Rows(i).Item("ID_DEST").ToString & " and SOC_CODE = " & Rs.Rows(i).Item("SOC_CODE").ToString & ";"
            Next

            'Suppression des destinataires
            BaseDeDonnees.ExecuterTransaction(tabSql5, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

        End If

        Return True
    End Function

#End Region


    ''' <summary>
    ''' Warns about mandates nearing the three-year limit since their last use, then terminates
    ''' those already past it. Terminated mandates get a history entry. Each step can show
    ''' FormListeMandatPerime if the user accepts the prompt.
    ''' </summary>
    Public Sub SDDMandatObsolete(ByVal blnIsB2B As Boolean)
        Dim rsMandat As DataTable
        Dim intRecNB As Integer
        'Mise à jour des mandats obsolètes
        rsMandat = BaseDeDonnees.RecupererDonneesBase("SELECT ID_MANDAT,MANDAT.DOD_CODE,MANDAT_REF,MANDAT_LAST_DATE_USE FROM MANDAT " & _
                                                           "INNER JOIN DOMICILIATION_DESTINATAIRE ON MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE " & _
                                                           "WHERE MANDAT_TERMINE = False AND DATEDIFF('d', DATEADD('yyyy',-3,NOW()),MANDAT_LAST_DATE_USE) < " & gintDelaiRappelExpMandat, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
        If rsMandat IsNot Nothing AndAlso rsMandat.Rows.Count > 0 Then
            ' Message 69000 receives the count of listed mandates. The form is opened with True
            ' for this warning list.
            If AlerteAfficherMessage(69000, CStr(rsMandat.Rows.Count), "", "") = DialogResult.Yes Then
                Using Frm As New FormListeMandatPerime(rsMandat, True, blnIsB2B)
                    Frm.ShowDialog()
                End Using
            End If
        End If

        ' The history rows are inserted before the UPDATE, while MANDAT_TERMINE is still False,
        ' because after the update the same filter matches nothing. Quotes in the product name are
        ' replaced by spaces rather than doubled.
        BaseDeDonnees.ExecuterRequete("INSERT INTO HISTO_MANDAT SELECT ID_MANDAT,'" & Replace(gstrNomProduit, "'", " ") & "' AS PROFIL_SE,'Le mandat est terminé' AS LIBELLE, 0 AS CONVERSION FROM MANDAT WHERE MANDAT_TERMINE = False AND DATEDIFF('d', DATEADD('yyyy',-3,NOW()),MANDAT_LAST_DATE_USE)  < 0", If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
        ' The expired set is read before the UPDATE for the same reason. The form shown afterwards
        ' needs the rows that are about to be flagged.
        rsMandat = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM MANDAT WHERE MANDAT_TERMINE = False AND DATEDIFF('d', DATEADD('yyyy',-3,NOW()),MANDAT_LAST_DATE_USE)  < 0", If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
        ' A negative score means the last use is more than three years old. The returned row count
        ' drives message 69001 and the second list.
        intRecNB = BaseDeDonnees.ExecuterRequete("UPDATE MANDAT SET MANDAT_TERMINE = True WHERE MANDAT_TERMINE = False AND DATEDIFF('d', DATEADD('yyyy',-3,NOW()),MANDAT_LAST_DATE_USE)  < 0", If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)
        If intRecNB > 0 Then
            If AlerteAfficherMessage(69001, CStr(intRecNB), "", "") = DialogResult.Yes Then
                Using Frm As New FormListeMandatPerime(rsMandat, False, blnIsB2B)
                    Frm.ShowDialog()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes remittances and their debits: all remittances of one account when intIdCompte is
    ''' positive, otherwise those older than gintDureeHistorique days. Zero or a negative id selects
    ''' the age-based purge. For example, with a duration of 365, a remittance dated 366 days ago is
    ''' removed and one dated 365 days ago is kept.
    ''' </summary>
    Public Sub SDDPurgerHistorique(ByVal blnIsB2b As Boolean, Optional ByVal intIdCompte As Integer = 0)
        Dim Rs As DataTable
        Dim Sql As String
        If intIdCompte > 0 Then
            Sql = "SELECT REDD_NUM FROM REMISE_DD WHERE DOS_CODE = " & intIdCompte & ";"
        Else
            Sql = "SELECT REDD_NUM FROM REMISE_DD WHERE DateDiff('d', REDD_DATE, Date()) > " & gintDureeHistorique & " ;"
        End If
        Rs = New DataTable
        Rs = BaseDeDonnees.RecupererDonneesBase(Sql, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
        If Rs Is Nothing Then Exit Sub
        ' An empty result returns before any array is sized, so no empty transaction is sent.
        If Rs.Rows.Count = 0 Then Exit Sub
        Dim i As Integer
        Dim strSql(Rs.Rows.Count - 1) As String
        Dim strSql2(Rs.Rows.Count - 1) As String
        'Remises CONSULTATION
        For i = 0 To Rs.Rows.Count - 1
            ' DirectCast needs REDD_NUM to come back boxed as an Integer. Any other numeric type
            ' throws InvalidCastException.
            strSql(i) = "DELETE * FROM DEBIT_DIRECT WHERE REDD_NUM = " & DirectCast(Rs.Rows(i).Item("REDD_NUM"), Integer) & ";"
            strSql2(i) = "DELETE * FROM REMISE_DD WHERE REDD_NUM = " & DirectCast(Rs.Rows(i).Item("REDD_NUM"), Integer) & ";"
        Next
        'Suppression des remises CONSULTATION
        BaseDeDonnees.ExecuterTransaction(strSql, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))
        ' Debits are removed before their remittance headers, in a separate transaction. If this
        ' second batch fails, the headers remain but have no debits.
        BaseDeDonnees.ExecuterTransaction(strSql2, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

    End Sub


End Module
