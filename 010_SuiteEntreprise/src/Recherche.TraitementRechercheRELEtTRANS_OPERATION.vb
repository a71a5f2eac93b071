' Builds the SQL text, or in one case a plain selected key, for the statement, treasury,
' bill-reply and transmission searches, reading every filter from the form's combo boxes, lookups
' and date editors. The treasury functions start from a base SELECT and append clauses in turn
' (accounts, an optional currency, a date window, a company restriction, then the sort), and a
' local blnPremier flag decides whether each clause opens with WHERE or AND. When an account group
' is chosen, its member DOS_CODE values are read from VIR_EQUI joined to GROUPE_EQUILIBRAGE and
' kept as a comma list in the group control's Tag. Module-level flags gblnAfficherComptePlacement
' and gblnRestreindreSociete change the clauses, and the detailed treasury query clears
' mblnDetailTabTresoDemande.
Partial Module Recherche

#Region "Recherche des informations complémentaires"

    ''' <summary>
    ''' Unlike the other functions here, this returns the selected value of the information-type
    ''' combo as text rather than a query.
    ''' </summary>
    Private Function RechercheTraitementRechercheREL_INFORMATIONS_COMPLEMENTAIRES() As String
        Return CStr(cboselectionReleveInfoComplTypeInformations.SelectedValue)
    End Function

#End Region

#Region "Recherche du relevé de Comptes"

    ''' <summary>
    ''' Builds the general treasury query on TRESO_GENERALE for the chosen account or all accounts,
    ''' a currency and a period. The account combo's Tag receives a copy of the account and currency
    ''' clauses only, without the date window, the company restriction or ORDER BY.
    ''' </summary>
    Private Function RechercheTraitementRechercheREL_TABLEAU_DE_TRESORERIE() As String
        ' blnPremier stays False until the first condition is written, and it decides whether the
        ' next condition starts with WHERE or AND.
        Dim blnPremier As Boolean = False
        Dim dtmDebut As Date
        Dim dtmFin As Date
        Dim dtmDateDebutMin As Date
        Dim drwCompte As DataRowView

        'setting request
        Dim strSQL As String = "SELECT * FROM TRESO_GENERALE "

        'empty the tags
        cboselectionReleveTabTresoCompteBancaire.Tag = ""
        ' Both Tags are reset first so that the appends below never build on text left by an
        ' earlier search.
        lueselectionReleveTabTresoGroupeCompte.Tag = ""

        ' A group value of -1 means no group; otherwise the group's member accounts are read,
        ' ordered by DOS_INTITULE.
        If (lueselectionReleveTabTresoGroupeCompte.EditValue IsNot Nothing AndAlso
            CInt(lueselectionReleveTabTresoGroupeCompte.EditValue) <> -1) Then

            Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI, GROUPE_EQUILIBRAGE WHERE VIR_EQUI.ID_GROUPE=GROUPE_EQUILIBRAGE.ID AND VIR_EQUI.ID_GROUPE IS NOT NULL AND VIR_EQUI.ID_GROUPE= " & lueselectionReleveTabTresoGroupeCompte.EditValue.ToString & " ORDER BY DOS_INTITULE", TurboDLL.AccesModules.ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
            If dt IsNot Nothing Then
                For Each dr As DataRow In dt.Rows
                    ' Builds a comma list with a trailing comma, e.g. codes 101 and 205 give
                    ' "101,205,".
                    lueselectionReleveTabTresoGroupeCompte.Tag = CStr(lueselectionReleveTabTresoGroupeCompte.Tag) & "" & CInt(dr("DOS_CODE")).ToString & ","
                Next

                ' Removes the trailing comma, so "101,205," becomes "101,205", and an empty result
                ' stays empty. In this function the group list goes only into the Tag and strSQL
                ' is not changed by it.
                If Not (lueselectionReleveTabTresoGroupeCompte.Tag Is Nothing) AndAlso lueselectionReleveTabTresoGroupeCompte.Tag.ToString <> "" AndAlso CStr(lueselectionReleveTabTresoGroupeCompte.Tag).Length > 1 Then
                    lueselectionReleveTabTresoGroupeCompte.Tag = CStr(lueselectionReleveTabTresoGroupeCompte.Tag).Substring(0, CStr(lueselectionReleveTabTresoGroupeCompte.Tag).Length - 1)
                End If
            End If
        End If

        'selection of bank accounts
        If CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue) = -1 Then
            ' -1 in the account combo means all accounts: every item except the -1 entry is added
            ' to one IN list.
            For Each drwCompte In cboselectionReleveTabTresoCompteBancaire.Items
                If CInt(drwCompte("DOS_CODE")) <> -1 Then
                    If Not blnPremier Then
                        ' With gblnAfficherComptePlacement an opening parenthesis goes in front,
                        ' so the later OR DOS_CODE < 0 stays grouped and cannot escape the AND
                        ' conditions that follow.
                        strSQL += "WHERE " & If(gblnAfficherComptePlacement, "(", "") & " DOS_CODE IN (" & CInt(drwCompte("DOS_CODE")).ToString & ""

                        cboselectionReleveTabTresoCompteBancaire.Tag = CStr(cboselectionReleveTabTresoCompteBancaire.Tag) & "WHERE " & If(gblnAfficherComptePlacement, "(", "") & " DOS_CODE IN (" & CInt(drwCompte("DOS_CODE")).ToString & ""
                        blnPremier = True
                    Else
                        strSQL += "," & CInt(drwCompte("DOS_CODE")).ToString & ""
                        cboselectionReleveTabTresoCompteBancaire.Tag = CStr(cboselectionReleveTabTresoCompteBancaire.Tag) & "," & CInt(drwCompte("DOS_CODE")).ToString & ""
                    End If
                End If
            Next
            ' The list is closed only when at least one account was written, so a combo whose only
            ' item is -1 adds no account condition. Items -1, 101, 205 with the flag on give
            ' "WHERE ( DOS_CODE IN (101,205)  OR DOS_CODE < 0)", and with it off "WHERE  DOS_CODE
            ' IN (101,205) ".
            If blnPremier Then
                strSQL += ") " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0)", "")
                cboselectionReleveTabTresoCompteBancaire.Tag = CStr(cboselectionReleveTabTresoCompteBancaire.Tag) & ") " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0)", "")
            End If
        Else
            ' A single account with the flag on gives e.g. "WHERE ( DOS_CODE=101  OR DOS_CODE <
            ' 0)".
            If Not blnPremier Then
                strSQL += "WHERE " & If(gblnAfficherComptePlacement, "(", "") & " DOS_CODE=" & CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue).ToString & " " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0)", "")
                cboselectionReleveTabTresoCompteBancaire.Tag = CStr(cboselectionReleveTabTresoCompteBancaire.Tag) & "WHERE " & If(gblnAfficherComptePlacement, "(", "") & " DOS_CODE=" & CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue).ToString & " " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0)", "")
                blnPremier = True
            Else
                strSQL += If(gblnAfficherComptePlacement, "(", "") & " DOS_CODE=" & CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue).ToString & " " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0)", "")
                cboselectionReleveTabTresoCompteBancaire.Tag = CStr(cboselectionReleveTabTresoCompteBancaire.Tag) & If(gblnAfficherComptePlacement, "(", "") & " DOS_CODE=" & CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue).ToString & " " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0)", "")
            End If
        End If

        'currency selection
        If CStr(cboselectionReleveTabTresoDevise.SelectedValue) <> "-1" AndAlso Trim(CStr(cboselectionReleveTabTresoDevise.SelectedValue)) <> "" Then
            ' Reached only for a real currency code; a null, blank or -1 value adds no filter.
            ' Single quotes are doubled so that a quote in the value cannot close the SQL literal.
            If Not blnPremier Then
                strSQL += "WHERE DOS_DEVISE='" & Replace(CStr(cboselectionReleveTabTresoDevise.SelectedValue), "'", "''") & "' "
                cboselectionReleveTabTresoCompteBancaire.Tag = CStr(cboselectionReleveTabTresoCompteBancaire.Tag) & "WHERE DOS_DEVISE='" & Replace(CStr(cboselectionReleveTabTresoDevise.SelectedValue), "'", "''") & "' "
                blnPremier = True
            Else
                strSQL += "AND DOS_DEVISE='" & Replace(CStr(cboselectionReleveTabTresoDevise.SelectedValue), "'", "''") & "' "
                cboselectionReleveTabTresoCompteBancaire.Tag = CStr(cboselectionReleveTabTresoCompteBancaire.Tag) & "AND DOS_DEVISE='" & Replace(CStr(cboselectionReleveTabTresoDevise.SelectedValue), "'", "''") & "' "
            End If
        End If

        'determinating the date selection period
        dtmDateDebutMin = deselectionReleveTabTresoDateDebutMin.DateTime
        ' The start is the date part of DateDebutMin and the end is seven periods later, with both
        ' ends included by BETWEEN. For example, Jour from 3 March runs to 10 March. Semaine adds
        ' 49 days, 2 semaines 98 days, Mois seven months and Trimestre 21 months. Any other text
        ' leaves both dates at their default Date value.
        Select Case cboselectionReleveTabTresoPeriode.Text
            Case "Jour"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays(6)
                dtmFin = dtmFin.AddDays(1)
            Case "Semaine"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays(6 * 7)
                dtmFin = dtmFin.AddDays(7)
            Case "2 semaines"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays((6 * 7) * 2)
                dtmFin = dtmFin.AddDays(14)
            Case "Mois"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddMonths(6)
                dtmFin = dtmFin.AddMonths(1)
            Case "Trimestre"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddMonths(6 * 3)
                dtmFin = dtmFin.AddMonths(3)
        End Select

        'date selection
        If Not blnPremier Then
            ' Both dates are turned into SQL text by TurboDLL.General.FormaterDate with False, so
            ' the literal format comes from that helper.
            strSQL += "WHERE DATE_COMPTABLE BETWEEN " & TurboDLL.General.FormaterDate(dtmDebut, False) & " AND " & TurboDLL.General.FormaterDate(dtmFin, False) & " "
            blnPremier = True
        Else
            strSQL += "AND DATE_COMPTABLE BETWEEN " & TurboDLL.General.FormaterDate(dtmDebut, False) & " AND " & TurboDLL.General.FormaterDate(dtmFin, False) & " "
        End If

        ' The date step always sets blnPremier, so the company restriction is joined with AND.
        ' With the placement flag it reads " AND ( DOS_CODE IN (list)  OR DOS_CODE < 0)".
        ' gstrListeComptes is inserted verbatim and must already be a comma-separated list of
        ' codes.
        If gblnRestreindreSociete Then

            If Not blnPremier Then
                strSQL += " WHERE DOS_CODE IN (" & gstrListeComptes & ") " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0", "")
                blnPremier = True
            Else
                strSQL += " AND " & If(gblnAfficherComptePlacement, "(", "") & " DOS_CODE IN (" & gstrListeComptes & ") " & If(gblnAfficherComptePlacement, " OR DOS_CODE < 0)", "")
            End If

        End If

        'sorting 
        strSQL += " ORDER BY DOS_CODE;"

        Return strSQL
    End Function

    ''' <summary>
    ''' Builds the same TRESO_GENERALE query for the general situation, but with table-qualified
    ''' columns, no currency filter and no placement OR. A selected group fills only the group's Tag
    ''' and leaves strSQL without any account filter; with no group, every account in the combo goes
    ''' into the IN list.
    ''' </summary>
    Public Function RechercheTraitementRechercheREL_TABLEAU_DE_TRESORERIE__SITUATION_GENERALE() As String
        Dim blnPremier As Boolean = False
        Dim dtmDebut As Date
        Dim dtmFin As Date
        Dim dtmDateDebutMin As Date
        Dim drwCompte As DataRowView

        'setting request
        Dim strSQL As String = "SELECT * FROM TRESO_GENERALE "

        'empty the tags
        cboselectionReleveTabTresoCompteBancaire.Tag = ""
        lueselectionReleveTabTresoGroupeCompte.Tag = ""


        'Release 1.6.46 La selection du groupe de comptes ecrase la selection des comptes selectionnés
        If (lueselectionReleveTabTresoGroupeCompte.EditValue IsNot Nothing AndAlso
         CInt(lueselectionReleveTabTresoGroupeCompte.EditValue) <> -1) Then

            ' Uses the same group lookup and comma-list trimming as the summary query.
            Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI, GROUPE_EQUILIBRAGE WHERE VIR_EQUI.ID_GROUPE=GROUPE_EQUILIBRAGE.ID AND VIR_EQUI.ID_GROUPE IS NOT NULL AND VIR_EQUI.ID_GROUPE= " & lueselectionReleveTabTresoGroupeCompte.EditValue.ToString & " ORDER BY DOS_INTITULE", TurboDLL.AccesModules.ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
            If dt IsNot Nothing Then
                For Each dr As DataRow In dt.Rows
                    lueselectionReleveTabTresoGroupeCompte.Tag = CStr(lueselectionReleveTabTresoGroupeCompte.Tag) & "" & CInt(dr("DOS_CODE")).ToString & ","
                Next

                If lueselectionReleveTabTresoGroupeCompte.Tag IsNot Nothing AndAlso lueselectionReleveTabTresoGroupeCompte.Tag.ToString <> "" AndAlso CStr(lueselectionReleveTabTresoGroupeCompte.Tag).Length > 1 Then
                    lueselectionReleveTabTresoGroupeCompte.Tag = CStr(lueselectionReleveTabTresoGroupeCompte.Tag).Substring(0, CStr(lueselectionReleveTabTresoGroupeCompte.Tag).Length - 1)
                End If

            End If
        Else

            ' Both branches of the inner If write the same text, so the -1 entry is kept: items
            ' -1, 101 give "WHERE TRESO_GENERALE.DOS_CODE IN (-1,101) ".
            For Each drwCompte In cboselectionReleveTabTresoCompteBancaire.Items
                If CInt(drwCompte("DOS_CODE")) <> -1 Then
                    If Not blnPremier Then
                        strSQL += "WHERE TRESO_GENERALE.DOS_CODE IN (" & CInt(drwCompte("DOS_CODE")).ToString & ""
                        blnPremier = True
                    Else
                        strSQL += "," & CInt(drwCompte("DOS_CODE")).ToString & ""
                    End If
                Else
                    If Not blnPremier Then
                        strSQL += "WHERE TRESO_GENERALE.DOS_CODE IN (" & CInt(drwCompte("DOS_CODE")).ToString & ""
                        blnPremier = True
                    Else
                        strSQL += "," & CInt(drwCompte("DOS_CODE")).ToString & ""
                    End If
                End If
            Next
            ' An empty combo opens no IN list, so nothing is closed and the date step then starts
            ' the WHERE.
            If blnPremier Then
                strSQL += ") "
            End If
        End If


        'determinating the date selection period
        dtmDateDebutMin = deselectionReleveTabTresoDateDebutMin.DateTime
        ' Uses the same windows as the summary query; Mois from 15 January, for example, gives 15
        ' January to 15 August.
        Select Case cboselectionReleveTabTresoPeriode.Text
            Case "Jour"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays(6)
                dtmFin = dtmFin.AddDays(1)
            Case "Semaine"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays(6 * 7)
                dtmFin = dtmFin.AddDays(7)
            Case "2 semaines"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays((6 * 7) * 2)
                dtmFin = dtmFin.AddDays(14)
            Case "Mois"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddMonths(6)
                dtmFin = dtmFin.AddMonths(1)
            Case "Trimestre"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddMonths(6 * 3)
                dtmFin = dtmFin.AddMonths(3)
        End Select


        'date selection
        If Not blnPremier Then
            strSQL += "WHERE TRESO_GENERALE.DATE_COMPTABLE BETWEEN " & TurboDLL.General.FormaterDate(dtmDebut, False) & " AND " & TurboDLL.General.FormaterDate(dtmFin, False) & " "
            blnPremier = True
        Else
            strSQL += "AND TRESO_GENERALE.DATE_COMPTABLE BETWEEN " & TurboDLL.General.FormaterDate(dtmDebut, False) & " AND " & TurboDLL.General.FormaterDate(dtmFin, False) & " "
        End If

        ' Joined with AND because the date step has set blnPremier; unlike the summary query, no
        ' OR DOS_CODE < 0 is added here.
        If gblnRestreindreSociete Then

            If Not blnPremier Then
                strSQL += " WHERE TRESO_GENERALE.DOS_CODE IN (" & gstrListeComptes & ") "
                blnPremier = True
            Else
                strSQL += " AND TRESO_GENERALE.DOS_CODE IN (" & gstrListeComptes & ") "

            End If
        End If

        'sorting 
        strSQL += " ORDER BY TRESO_GENERALE.DOS_CODE;"

        Return strSQL
    End Function


#End Region

#Region "RelevéTabTresoDet"

    ''' <summary>
    ''' Builds the detailed treasury query on TRESO_DETAILLEE, summing MONTANT_VALEUR and
    ''' MONTANT_VALEUR_PREV per CODE_OPE_GROUPE, DATE_VALEUR and DOS_CODE within a value-date
    ''' window.
    ''' </summary>
    Private Function RechercheTraitementRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE() As String
        Dim blnPremier As Boolean = False
        Dim dtmDebut As Date
        Dim dtmFin As Date
        Dim dtmDateDebutMin As Date
        Dim strSQL As String

        ' Called before strCompteSelectionReleve is tested, and that text is what the no-group
        ' branch puts in its IN list.
        RechercherRenseignerListeCompteSelectionne()

        ' With no selected accounts the function returns Nothing, builds no query and leaves
        ' mblnDetailTabTresoDemande unchanged.
        If strCompteSelectionReleve = "" OrElse strCompteSelectionReleve Is Nothing Then Return Nothing

        'set SQL request
        If (lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue IsNot Nothing AndAlso CInt(lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue) <> -1) Then

            ' WHERE 1=1 lets every later condition start with AND. First(DOS_CODE) is the
            ' Access/Jet aggregate that takes one value per group. If the group has no member
            ' rows, no account condition is added and all accounts in the window are summed.
            strSQL = "SELECT First(DOS_CODE) As DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, Sum(MONTANT_VALEUR) As MONTANT_VALEUR, Sum(MONTANT_VALEUR_PREV) As MONTANT_VALEUR_PREV FROM TRESO_DETAILLEE WHERE 1=1 "
            Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI, GROUPE_EQUILIBRAGE WHERE VIR_EQUI.ID_GROUPE=GROUPE_EQUILIBRAGE.ID AND VIR_EQUI.ID_GROUPE IS NOT NULL AND VIR_EQUI.ID_GROUPE= " & lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue.ToString & " ORDER BY DOS_INTITULE", TurboDLL.AccesModules.ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    If Not blnPremier Then
                        strSQL += "AND DOS_CODE IN (" & CInt(dr("DOS_CODE")).ToString & ""
                        blnPremier = True
                    Else
                        strSQL += "," & CInt(dr("DOS_CODE")).ToString & ""
                    End If
                Next

                If blnPremier Then
                    strSQL += ") "
                End If

            End If

        Else
            ' Without a group, strCompteSelectionReleve goes verbatim inside IN, and the placement
            ' flag adds "Or DOS_CODE < 0" in parentheses so that the date condition that follows
            ' applies to both.
            strSQL = "SELECT DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, Sum(MONTANT_VALEUR) As MONTANT_VALEUR, Sum(MONTANT_VALEUR_PREV) As MONTANT_VALEUR_PREV FROM TRESO_DETAILLEE WHERE " & If(gblnAfficherComptePlacement, "(", "") & "DOS_CODE IN (" & strCompteSelectionReleve & ") " & If(gblnAfficherComptePlacement, " Or DOS_CODE < 0)", "")

        End If
        'add period selection to SQL request
        dtmDateDebutMin = deselectionReleveTabTresoDetailleDateDebutMin.DateTime
        ' Unlike the general queries, each window ends one day earlier so that the inclusive
        ' BETWEEN covers exactly seven periods. Jour from 3 March ends on 9 March, Semaine adds 48
        ' days, 2 semaines 97 days, and Mois from 15 January ends on 14 August.
        Select Case cboselectionReleveTabTresoDetaillePeriode.Text

            Case "Jour"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays(6)
            Case "Semaine"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays((6 * 7) + 6)
            Case "2 semaines"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddDays(((6 * 7) * 2) + 13)
            Case "Mois"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddMonths(6 + 1)
                dtmFin = dtmFin.AddDays(-1)
            Case "Trimestre"
                dtmDebut = New Date(dtmDateDebutMin.Year, dtmDateDebutMin.Month, dtmDateDebutMin.Day)
                dtmFin = dtmDebut.AddMonths((6 * 3) + 3)
                dtmFin = dtmFin.AddDays(-1)
        End Select

        'date selection
        If TurboDLL.SQLHelper.IsBaseSQL(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD()) Then
            ' The date literal style follows IsBaseSQL on the statement module's database:
            ' SQLFormaterDate for an SQL base and FormaterDate otherwise. The GROUP BY and ORDER
            ' BY are the same in both branches.
            strSQL += " And DATE_VALEUR BETWEEN " + TurboDLL.General.SQLFormaterDate(dtmDebut) + " And " + TurboDLL.General.SQLFormaterDate(dtmFin) + " "
            strSQL += " GROUP BY CODE_OPE_GROUPE, DATE_VALEUR, DOS_CODE ORDER BY CODE_OPE_GROUPE, DATE_VALEUR;"
        Else
            strSQL += " And DATE_VALEUR BETWEEN " & TurboDLL.General.FormaterDate(dtmDebut, False) & " And " & TurboDLL.General.FormaterDate(dtmFin, False) & " "
            strSQL += " GROUP BY CODE_OPE_GROUPE, DATE_VALEUR, DOS_CODE ORDER BY CODE_OPE_GROUPE, DATE_VALEUR;"
        End If

        ' Cleared every time a detailed query is actually built.
        mblnDetailTabTresoDemande = False

        Return strSQL
    End Function

#End Region

#Region "Recherche des rejets de prélèvements"

    ''' <summary>
    ''' Returns Nothing when no account is selected. A checked box selects rows with
    ''' REL_LCR_IDREMISE=False, an unchecked one rows with True. The account passes through CDbl, so
    ''' a whole code such as 101 is written as "101".
    ''' </summary>
    Private Function RechercheTraitementRechercheREL_REPONSE_AUX_LCR() As String
        Dim strSQL As String

        If cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue Is Nothing Then
            Return Nothing
        End If

        If CBool(ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Checked) Then
            strSQL = "SELECT * FROM RELEVE_LCR WHERE Releve_LCR.REL_LCR_IDREMISE=False " & _
            "AND Releve_LCR.DOS_CODE=" & CDbl(cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue).ToString & ";"
        Else
            strSQL = "SELECT * FROM RELEVE_LCR WHERE Releve_LCR.REL_LCR_IDREMISE=True " & _
            "AND Releve_LCR.DOS_CODE=" & CDbl(cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue).ToString & ";"
        End If

        Return strSQL
    End Function

#End Region

#Region "Recherche des transmissions d'opérations"

    Private Function RechercheTraitementRechercheTRANS_OPERATION() As String
        Dim strSQL As String

        ' -1 means all servers. The LEFT JOINs keep operations that have no matching row in
        ' OPE_ETEBAC, OPE_EBICS, OPE_FTP or SERVEUR, and the nested parentheses are the form
        ' Access/Jet requires for chained joins.
        If CInt(cboselectionTransmissionOperationsServeur.SelectedValue) = -1 Then
            strSQL = "SELECT * FROM (((OPERATION LEFT JOIN OPE_ETEBAC ON OPE_ETEBAC.ID_OPERATION=OPERATION.ID_OPERATION)" & _
                      " LEFT JOIN OPE_EBICS ON OPE_EBICS.ID_OPERATION=OPERATION.ID_OPERATION)" & _
                      " LEFT JOIN OPE_FTP ON OPE_FTP.ID_OPERATION=OPERATION.ID_OPERATION)" & _
                      " LEFT JOIN SERVEUR ON OPERATION.ID_SERVEUR=SERVEUR.ID_SERVEUR ORDER BY NOM_OPERATION;"
        Else
            ' Otherwise the selected server id is inserted as text into the same joins, and the
            ' results keep the same NOM_OPERATION order.
            strSQL = "SELECT * FROM (((OPERATION LEFT JOIN OPE_ETEBAC ON OPE_ETEBAC.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_EBICS ON OPE_EBICS.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_FTP ON OPE_FTP.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN SERVEUR ON OPERATION.ID_SERVEUR=SERVEUR.ID_SERVEUR WHERE OPERATION.ID_SERVEUR=" & cboselectionTransmissionOperationsServeur.SelectedValue.ToString & " ORDER BY NOM_OPERATION;"
        End If

        Return strSQL
    End Function

#End Region

End Module
