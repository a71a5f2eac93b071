' Builds the SQL text for the search screens of the effects portfolio and the transfers, reading
' the module's filter controls and the selected company in gintSocieteSelectionne. Each function
' starts from a base SELECT limited to that company and appends one AND clause per filled or
' checked criterion, doubling single quotes in typed text. Only the pending-effects search queries
' the database itself: in total-amount mode it loads candidate effects and passes them to
' RechercheTraitementMontantPORT_PORTEFEUILLE, which picks effects adding up near the target and
' returns a query listing their numbers. Several functions can return Nothing, so callers must
' test for it.
Partial Module Recherche

    ''' <summary>
    ''' Builds the query for effects with no REE_NUM, meaning effects not linked to a Remise_Effet
    ''' row. EFF_ACCEPT2 repeats EFF_ACCEPT except that '0' becomes 4, and the CLIENT join drops
    ''' effects whose ID_CLIENT has no client row.
    ''' </summary>
    Private Function RechercheTraitementRecherchePORT_PORTEFEUILLE() As String
        Dim SQL As String = "SELECT Effet.EFF_NUM, Effet.ID_Client AS Images, Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_MONTANT, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.EFF_CATEGORIE, Effet.EFF_REFTIRE, Effet.EFF_AGENCE, Effet.EFF_CB, Effet.EFF_CG, Effet.EFF_COMPTE, Effet.EFF_CREATION, Effet.EFF_AD1, Effet.EFF_AD2, Effet.EFF_CP, Effet.EFF_VILLE, " & _
                    "Effet.SOC_CODE, IIF(Effet.EFF_ACCEPT='0',4,Effet.EFF_ACCEPT) AS EFF_ACCEPT2, Effet.EFF_SIREN, Effet.EFF_REFTIREUR, Effet.EFF_CLERIB, CLIENT.CLI_SIREN FROM EFFET, CLIENT WHERE CLIENT.ID_CLIENT = EFFET.ID_CLIENT AND REE_NUM IS NULL AND SOC_CODE = " & gintSocieteSelectionne

        Dim ValeurMontantVoulu As String

        ' The first checked option wins. The empty branch for all effects adds no due-date clause,
        ' so only the category and acceptance filters at the end apply.
        If ceSearchPortEnAttenteTousLesEffets.Checked = True Then
        ElseIf ceSearchPortEnAttenteAEcheanceDu.Checked = True Then
            ' The due-date list can hold the text "Effet à vue" instead of a date. That entry,
            ' compared case-insensitively, selects effects with no due date, and any other entry
            ' is cast to Date and passed through FormaterDate.
            If UCase(CType(kcSearchPortEnAttenteAEcheanceDu.SelectedValue, String)) <> UCase("Effet à vue") Then
                SQL &= " AND EFF_ECHEANCE = " & FormaterDate(CType(kcSearchPortEnAttenteAEcheanceDu.SelectedValue, Date))
            Else
                SQL &= " AND EFF_ECHEANCE IS NULL"
            End If
        ElseIf ceSearchPortEnAttenteJusquaLEcheanceDu.Checked = True Then
            If UCase(CType(kcSearchPortEnAttenteJusquaLEcheanceDu.SelectedValue, String)) <> UCase("Effet à vue") Then
                ' The "up to" mode also keeps undated effects, so picking a date returns every
                ' effect due on or before it plus those with no due date.
                SQL &= " AND (EFF_ECHEANCE IS NULL OR EFF_ECHEANCE <= " & FormaterDate(CType(kcSearchPortEnAttenteJusquaLEcheanceDu.SelectedValue, Date)) & ")"
            Else
                SQL &= " AND EFF_ECHEANCE IS NULL"
            End If
        ElseIf ceSearchPortEnAttentePourUnMontantTotalDe.Checked = True Then

            Dim objdatasetMontantVoulu As New DataSet
            Dim objtableMontantVoulu As New DataTable

            Dim SngMontantVoulu As Single

            ' Val reads only a period as the decimal separator and stops at the first character it
            ' cannot parse, so the locale separator is turned into a period first.
            SngMontantVoulu = Val(Replace(teSearchPortEnAttentePourUnMontantTotalDe.Text, gstrSymboleSepDecimales, "."))

            ValeurMontantVoulu = Replace((Val(teSearchPortEnAttentePourUnMontantTotalDe.Text) + ((Val(teSearchPortEnAttentePourUnMontantTotalDe.Text) * 10) / 100)).ToString, gstrSymboleSepDecimales, ".")

            ' Amount mode discards the base query for a lighter one with no CLIENT join, used only
            ' as input to the selection step. That step reads EFF_NUM as column 0 and EFF_MONTANT
            ' as column 4 by position, so those two positions must not move.
            SQL = "SELECT Effet.EFF_NUM, Effet.ID_Client AS Images, Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_MONTANT, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.EFF_CATEGORIE, Effet.EFF_REFTIRE, Effet.SOC_CODE AS SOC_CODE, IIF(Effet.EFF_ACCEPT='0',4,Effet.EFF_ACCEPT) AS EFF_ACCEPT2, Effet.EFF_SIREN, Effet.EFF_REFTIREUR, Effet.EFF_CLERIB FROM EFFET WHERE REE_NUM IS NULL AND SOC_CODE = " & gintSocieteSelectionne

            ' The category and acceptance filters are repeated here because this branch returns
            ' early and never reaches the shared filters below.
            If ceSearchPortEnAttentePourLaCategorie.Checked = True Then
                SQL &= " AND EFF_CATEGORIE = '" & Replace(CType(kcSearchPortEnAttentePourLaCategorie.SelectedValue, String), "'", "''") & "'"
            End If

            If ceSearchPortEnAttentePourLAcceptation.Checked = True Then
                ' Index 0 keeps codes '0', '1' and '2', index 1 keeps '1' and '2', and index 2
                ' keeps only '3'. Any other index adds no clause.
                Select Case kcSearchPortEnAttentePourLAcceptation.SelectedIndex
                    Case 0
                        SQL &= " AND (EFF_ACCEPT = '0' OR EFF_ACCEPT = '1' OR EFF_ACCEPT = '2')"
                    Case 1
                        SQL &= " AND (EFF_ACCEPT = '1' OR EFF_ACCEPT = '2')"
                    Case 2
                        SQL &= " AND EFF_ACCEPT = '3'"
                End Select
            End If

            SQL &= ";"

            ' Runs the candidate query on the portfolio module's database. The order of the rows
            ' it returns decides which effects the greedy pass below takes.
            objtableMontantVoulu = BaseDeDonnees.RecupererDonneesBase(SQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

            ' The returned text becomes the result as is. It is an empty string when no candidate
            ' matched, or Nothing when the user refused the single-effect fallback.
            SQL = RechercheTraitementMontantPORT_PORTEFEUILLE(objtableMontantVoulu, SngMontantVoulu)

            Return SQL

        End If

        ' Filters shared by the all-effects and due-date modes.
        If ceSearchPortEnAttentePourLaCategorie.Checked = True Then
            SQL &= " AND EFF_CATEGORIE = '" & Replace(CType(kcSearchPortEnAttentePourLaCategorie.SelectedValue, String), "'", "''") & "'"
        End If

        If ceSearchPortEnAttentePourLAcceptation.Checked = True Then
            Select Case kcSearchPortEnAttentePourLAcceptation.SelectedIndex
                Case 0
                    SQL &= " AND (EFF_ACCEPT = '0' OR EFF_ACCEPT = '1' OR EFF_ACCEPT = '2')"
                Case 1
                    SQL &= " AND (EFF_ACCEPT = '1' OR EFF_ACCEPT = '2')"
                Case 2
                    SQL &= " AND EFF_ACCEPT = '3'"
            End Select
        End If

        SQL &= ";"

        Return SQL

    End Function

    ''' <summary>
    ''' Greedy pick for a target total. It walks the rows in order and takes each amount that keeps
    ''' the running total within the target plus 10%, ORing its EFF_NUM into the query. It also
    ''' remembers the effect with the smallest amount above the target as a fallback. Example:
    ''' target 1000 gives limits 1100 and 900; with rows 600, 700 and 450, it takes 600, skips 700
    ''' (1300 is over 1100) and takes 450, for 1050. Since 1050 is above 900, the query lists those
    ''' two effects.
    ''' </summary>
    Private Function RechercheTraitementMontantPORT_PORTEFEUILLE(ByVal DataTable As DataTable, ByVal sngValeurMontantVoulu As Single) As String

        Dim Ligne As DataRow = Nothing
        Dim I, Min As Integer
        Dim Encore1Min As Boolean
        Dim Montant As Single = 0
        Dim MontantMin As Double = Double.MaxValue
        Dim sngValeurMontantSuperieurLimite As Double
        Dim sngValeurMontantInferieurLimite As Double
        Dim strSQL As String = ""

        I = 0
        Min = -1
        ' Tolerance of 10% each way: a target of 1000 gives an upper limit of 1100 and a lower
        ' limit of 900.
        sngValeurMontantSuperieurLimite = sngValeurMontantVoulu + ((sngValeurMontantVoulu * 10) / 100)
        sngValeurMontantInferieurLimite = sngValeurMontantVoulu - ((sngValeurMontantVoulu * 10) / 100)
        Encore1Min = False
        ' With no candidate rows the query stays an empty string, the loop adds nothing, and that
        ' empty string is returned.
        If DataTable.Rows.Count <> 0 Then
            strSQL = "SELECT Effet.EFF_NUM, Effet.ID_Client AS Images, Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_MONTANT, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.EFF_CATEGORIE, Effet.EFF_REFTIRE, Effet.EFF_AGENCE, Effet.EFF_CB, Effet.EFF_CG, Effet.EFF_COMPTE, Effet.EFF_CREATION, Effet.EFF_AD1, Effet.EFF_AD2, Effet.EFF_CP, Effet.EFF_VILLE, " & _
                        "Effet.SOC_CODE AS SOC_CODE, IIF(Effet.EFF_ACCEPT='0',4,Effet.EFF_ACCEPT) AS EFF_ACCEPT2, Effet.EFF_SIREN, Effet.EFF_REFTIREUR, Effet.EFF_CLERIB, CLIENT.CLI_SIREN FROM EFFET, CLIENT WHERE CLIENT.ID_CLIENT = EFFET.ID_CLIENT AND Effet.REE_NUM IS NULL"
        End If

        For Each Ligne In DataTable.Rows
            ' Keeps the number of the row with the smallest amount above the target.
            If CDbl(Ligne.Item(4)) > sngValeurMontantVoulu And CDbl(Ligne.Item(4)) < MontantMin Then
                Min = Ligne.Item(0)
                MontantMin = CDbl(Ligne.Item(4))
            End If
            ' A row is taken only if adding it keeps the running total at or below the upper
            ' limit. A row that would overflow is skipped, and smaller rows later in the list can
            ' still fit.
            If CDbl(Ligne.Item(4)) <= sngValeurMontantSuperieurLimite And Montant + CDbl(Ligne.Item(4)) <= sngValeurMontantSuperieurLimite Then
                Montant += CDbl(Ligne.Item(4))
                If I = 0 Then
                    strSQL &= " AND (Effet.EFF_NUM=" & Ligne.Item(0).ToString
                    Encore1Min = True
                Else
                    strSQL &= " OR Effet.EFF_NUM=" & Ligne.Item(0).ToString
                End If
                I = I + 1
            End If
        Next Ligne
        If Encore1Min = True Then
            strSQL &= ")"
        End If
        ' Fallback when the total picked is at or below the lower limit and some effect exceeds
        ' the target. Example: rows 600 and 1200 for target 1000 give a total of 600 and Min at
        ' the 1200 effect, so message 6904 is shown. Yes replaces the query with that single
        ' effect. Any other answer returns Nothing and puts the cursor back in the amount box with
        ' its text selected. When no effect exceeds the target, the short selection is kept
        ' without asking.
        If Montant <= sngValeurMontantInferieurLimite And Min <> -1 Then
            Select Case AlerteAfficherMessage(6904)
                Case MsgBoxResult.Yes
                    strSQL = "SELECT Effet.EFF_NUM, Effet.ID_Client AS Images, Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_MONTANT, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.EFF_CATEGORIE, Effet.EFF_REFTIRE, Effet.EFF_AGENCE, Effet.EFF_CB, Effet.EFF_CG, Effet.EFF_COMPTE, Effet.EFF_CREATION, Effet.EFF_AD1, Effet.EFF_AD2, Effet.EFF_CP, Effet.EFF_VILLE, " & _
                                  "Effet.SOC_CODE AS SOC_CODE, IIF(Effet.EFF_ACCEPT='0',4,Effet.EFF_ACCEPT) AS EFF_ACCEPT2, Effet.EFF_SIREN, Effet.EFF_REFTIREUR, Effet.EFF_CLERIB, CLIENT.CLI_SIREN FROM EFFET, CLIENT WHERE CLIENT.ID_CLIENT = EFFET.ID_CLIENT AND Effet.REE_NUM IS NULL AND Effet.EFF_NUM=" & Min
                Case Else
                    strSQL = Nothing
                    teSearchPortEnAttentePourUnMontantTotalDe.Focus()
                    teSearchPortEnAttentePourUnMontantTotalDe.SelectAll()
            End Select

        End If

        Return strSQL

    End Function


    ''' <summary>
    ''' Client search returning one row per client code over the joined client, bank domiciliation
    ''' and company-link rows. First() takes one domiciliation's values per group and NBCOMPTES
    ''' counts the joined domiciliation rows.
    ''' </summary>
    Private Function RechercheTraitementRecherchePORT_CLIENTS() As String
        Dim SQL As String

        SQL = "SELECT First(CLIENT.ID_CLIENT) as ID_CLIENT, First(CLIENT.ID_CLIENT) AS Images, CLIENT.CLI_CODE, First(CLIENT.CLI_RS) AS CLI_RS, First(CLIENT.CLI_REFTIRE) AS CLI_REFTIRE, First(DOMICILIATION_CLIENT.DOC_AGENCE) AS DOC_AGENCE, First((Domiciliation_Client.DOC_CB+' '+Domiciliation_Client.DOC_CG+' '+Domiciliation_Client.DOC_COMPTE+' '+Domiciliation_Client.DOC_CLERIB)) AS RIB, Count(Domiciliation_Client.DOC_CODE) AS NBCOMPTES, First(DOMICILIATION_CLIENT.DOC_CODE) AS DOC_CODE, FIRST(SOCIETE_CLIENT.SOC_CODE) As SOC_CODE, FIRST(Domiciliation_Client.DOC_CB) AS DOC_CB, FIRST(Domiciliation_Client.DOC_CG) AS DOC_CG, FIRST(Domiciliation_Client.DOC_COMPTE) AS DOC_COMPTE, FIRST(Domiciliation_Client.DOC_CLERIB) AS DOC_CLERIB, First(CLIENT.CLI_SIREN) AS CLI_SIREN " & _
        "FROM CLIENT, DOMICILIATION_CLIENT, SOCIETE_CLIENT " & _
        "WHERE ((DOMICILIATION_CLIENT.ID_CLIENT=Client.ID_CLIENT) " & _
        "AND (SOCIETE_CLIENT.ID_CLIENT=Client.ID_CLIENT) " & _
        "AND (SOCIETE_CLIENT.SOC_CODE=" & gintSocieteSelectionne & "))"

        ' The range filters apply only when AfficherRecherche.StatusRecherche returns True for
        ' PORT_CLIENTS. Otherwise every client of the company is listed.
        If AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS) Then
            ' Each min/max pair is an inclusive text comparison, and an empty box leaves that side
            ' open. For example, min "B" with no max keeps every code from "B" upward.
            If tesearchPortClientsCodeClientMin.Text <> "" Then
                SQL &= " AND CLIENT.CLI_CODE>='" & Replace(tesearchPortClientsCodeClientMin.Text, "'", "''") & "'"
            End If
            If tesearchPortClientsCodeClientMax.Text <> "" Then
                SQL &= " AND CLIENT.CLI_CODE<='" & Replace(tesearchPortClientsCodeClientMax.Text, "'", "''") & "'"
            End If
            If tesearchPortClientsNomMin.Text <> "" Then
                SQL &= " AND CLIENT.CLI_RS>='" & Replace(tesearchPortClientsNomMin.Text, "'", "''") & "'"
            End If
            If tesearchPortClientsNomMax.Text <> "" Then
                SQL &= " AND CLIENT.CLI_RS<='" & Replace(tesearchPortClientsNomMax.Text, "'", "''") & "'"
            End If
            If tesearchPortClientsReferenceTireMin.Text <> "" Then
                SQL &= " AND CLIENT.CLI_REFTIRE>='" & Replace(tesearchPortClientsReferenceTireMin.Text, "'", "''") & "'"
            End If
            If tesearchPortClientsReferenceTireMax.Text <> "" Then
                SQL &= " AND CLIENT.CLI_REFTIRE<='" & Replace(tesearchPortClientsReferenceTireMax.Text, "'", "''") & "'"
            End If
            If tesearchPortClientsCodePostalMin.Text <> "" Then
                SQL &= " AND CLIENT.CLI_CP>='" & Replace(tesearchPortClientsCodePostalMin.Text, "'", "''") & "'"
            End If
            If tesearchPortClientsCodePostalMax.Text <> "" Then
                SQL &= " AND CLIENT.CLI_CP<='" & Replace(tesearchPortClientsCodePostalMax.Text, "'", "''") & "'"
            End If
        End If

        SQL &= " GROUP BY Client.CLI_CODE;"

        Return SQL

    End Function

    ''' <summary>
    ''' Builds one of two queries for outstanding effects. When both the bank-account and client
    ''' options are checked, the client query overwrites the bank-account one.
    ''' </summary>
    Private Function RechercheTraitementRecherchePORT_EN_COURS() As String
        Dim SQL As String = ""
        Dim Ok As Boolean

        ' Sums amounts per due date, from today on, for effects in remittances of the chosen type
        ' and bank account. A SelectedValue of -1 means no account chosen.
        If ceselectionPortEncoursCompteBancaire.Checked And cboselectionPortEncoursCompteBancaire.SelectedValue <> -1 Then
            SQL = "SELECT FIRST(Effet.EFF_ECHEANCE) AS EFF_ECHEANCE, Sum(Effet.EFF_MONTANT) AS TOMBEES FROM Remise_Effet, Effet WHERE Remise_Effet.TYR_CODE='" & cboselectionPortEncoursTypeRemise.SelectedValue.ToString & "' AND Remise_Effet.DOS_CODE=" & cboselectionPortEncoursCompteBancaire.SelectedValue.ToString & " AND Effet.REE_NUM=Remise_Effet.REE_NUM AND Effet.EFF_ECHEANCE>=" & FormaterDate(Today) & " GROUP BY Effet.EFF_ECHEANCE ORDER BY Effet.EFF_ECHEANCE;"
        End If

        Ok = False
        If ceselectionPortEncoursCodeClient.Checked Then
            ' NUM_REM is 0 for effects not remitted and 2 for remitted ones. NUM_REMISE reuses
            ' that alias and turns it into 1 when the effect is remitted and due after today.
            SQL = "SELECT Effet.EFF_NUM, Effet.EFF_ECHEANCE, Effet.EFF_MONTANT, Effet.EFF_ACCEPT, Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_REFTIRE, IIF(EFFET.REE_NUM IS NULL,0,2) AS NUM_REM, IIF(EFFET.REE_NUM IS NOT NULL and  Effet.EFF_ECHEANCE>" & FormaterDate(Today) & ",1,NUM_REM) AS NUM_REMISE, EFFET.EFF_CB, EFFET.EFF_CG, EFFET.EFF_COMPTE, EFFET.EFF_CLERIB, EFFET.EFF_REFTIREUR, IIF(Effet.EFF_ACCEPT='0',4,Effet.EFF_ACCEPT) AS EFF_ACCEPT2, EFFET.EFF_SIREN, EFFET.EFF_CREATION, EFFET.REE_NUM, Client.CLI_SIREN " & _
                                  "FROM CLIENT, EFFET " & _
                                  "WHERE Effet.ID_CLIENT=Client.ID_CLIENT AND Effet.SOC_CODE=" & gintSocieteSelectionne
            If cboselectionPortEncoursCodeClient.SelectedValue <> -1 Then
                SQL &= " AND Effet.ID_CLIENT=" & cboselectionPortEncoursCodeClient.SelectedValue.ToString
            End If
            ' The status boxes build one OR group, and Ok records whether its opening parenthesis
            ' is written yet. Example: not remitted plus remitted and due gives " AND
            ' (Effet.REE_NUM IS NULL OR (...))", and the final ");" closes it.
            If ceselectionPortEncoursNonRemis.Checked Then
                SQL &= " AND (Effet.REE_NUM IS NULL"
                Ok = True
            End If
            If ceselectionPortEncoursRemisEtNonEchus.Checked And Not Ok Then
                ' Remitted and not yet due means today is strictly before the due date.
                SQL &= " AND (Effet.REE_NUM IS NOT NULL AND " & FormaterDate(Today) & "<Effet.EFF_ECHEANCE"
                Ok = True
            ElseIf ceselectionPortEncoursRemisEtNonEchus.Checked And Ok Then
                SQL &= " OR (Effet.REE_NUM IS NOT NULL AND " & FormaterDate(Today) & "<Effet.EFF_ECHEANCE)"
            End If
            If ceselectionPortEncoursRemisEtEchus.Checked And Not Ok Then
                ' Remitted and due means due today or earlier, or having no due date.
                SQL &= " AND (Effet.REE_NUM IS NOT NULL AND (" & FormaterDate(Today) & ">=Effet.EFF_ECHEANCE OR Effet.EFF_ECHEANCE IS NULL)"
                Ok = True
            ElseIf ceselectionPortEncoursRemisEtEchus.Checked And Ok Then
                SQL &= " OR (Effet.REE_NUM IS NOT NULL AND (" & FormaterDate(Today) & ">=Effet.EFF_ECHEANCE OR Effet.EFF_ECHEANCE IS NULL))"
            End If
            If Not Ok Then
                SQL &= ";"
            Else
                SQL &= ");"
            End If
        End If

        ' With none of the three status boxes checked the result is Nothing, even if the
        ' bank-account query was built above.
        If Not ceselectionPortEncoursNonRemis.Checked And Not ceselectionPortEncoursRemisEtNonEchus.Checked And Not ceselectionPortEncoursRemisEtEchus.Checked Then
            SQL = Nothing
        End If

        Return SQL

    End Function

    ''' <summary>
    ''' Lists transfers with no REV_NUM for the company. The date list value "TOUS" adds no filter,
    ''' "Non renseignée" selects transfers with no execution date, and any other value is formatted
    ''' as a date. Results are sorted by execution date, then largest amount first.
    ''' </summary>
    Private Function RechercheTraitementRechercheVIR_VIREMENT_EN_ATTENTE() As String
        Dim SQL As String = ""

        SQL = "SELECT Virement.VIR_NUM, Virement.ID_BENEF AS Images, Virement.BENEF_CODE, Virement.VIR_RS, Virement.VIR_MONTANT, Virement.VIR_EXECUTION, Virement.VIR_LIBELLE, Virement.VIR_REF, Virement.VIR_AGENCE, Virement.VIR_CG, Virement.VIR_COMPTE, Virement.VIR_CB, Virement.VIR_CLERIB, Virement.VIR_REPERE" & _
        " FROM Virement" & _
        " WHERE Virement.REV_NUM IS NULL AND Virement.SOC_CODE=" & gintSocieteSelectionne

        If cbosearchVirementEnAttenteDateExecution.SelectedValue <> "TOUS" AndAlso cbosearchVirementEnAttenteDateExecution.SelectedValue <> "Non renseignée" Then
            SQL &= " AND Virement.VIR_EXECUTION=" & FormaterDate(CType(cbosearchVirementEnAttenteDateExecution.SelectedValue, String))
        End If

        If cbosearchVirementEnAttenteDateExecution.SelectedValue = "Non renseignée" Then
            SQL &= " AND Virement.VIR_EXECUTION IS NULL"
        End If

        SQL &= " ORDER BY Virement.VIR_EXECUTION, Virement.VIR_MONTANT DESC;"

        Return SQL

    End Function

    Private Function RechercheTraitementRechercheVIR_BENEFICIAIRES() As String
        Dim SQL As String

        ' Group mode keeps beneficiaries having a REPERE_BENEFICIAIRE row for the typed group,
        ' matched on both ID_BENEF and DOB_CODE. The other mode lists every beneficiary linked to
        ' the company. Either WHERE accepts the AND clauses appended below.
        If cesearchVirementBeneficiairesPourLeGroupe.Checked Then
            SQL = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, First(Beneficiaire.ID_BENEF) AS Images, FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, First(Beneficiaire.BENEF_RS) As BENEF_RS, First(DOMICILIATION_Beneficiaire.DOB_AGENCE) As DOB_AGENCE, First((DOMICILIATION_Beneficiaire.DOB_CB+' '+DOMICILIATION_Beneficiaire.DOB_CG+' '+DOMICILIATION_Beneficiaire.DOB_COMPTE+' '+DOMICILIATION_Beneficiaire.DOB_CLERIB)) AS RIB " & _
                  "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE " & _
                  "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND DOMICILIATION_Beneficiaire.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne
            SQL &= " AND Beneficiaire.ID_BENEF=REPERE_Beneficiaire.ID_BENEF AND REPERE_Beneficiaire.BENEF_REPERE='" & Replace(cbosearchVirementBeneficiairesPourLeGroupe.Text, "'", "''") & "'"
        Else
            SQL = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, First(Beneficiaire.ID_BENEF) AS Images, FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, First(Beneficiaire.BENEF_RS) As BENEF_RS, First(DOMICILIATION_Beneficiaire.DOB_AGENCE) As DOB_AGENCE, First((DOMICILIATION_Beneficiaire.DOB_CB+' '+DOMICILIATION_Beneficiaire.DOB_CG+' '+DOMICILIATION_Beneficiaire.DOB_COMPTE+' '+DOMICILIATION_Beneficiaire.DOB_CLERIB)) AS RIB " & _
                  "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE " & _
                  "WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND (SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND (SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & "))"
        End If

        If tesearchVirementBeneficiairesCodeBeneficiaireMin.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_CODE>='" & Replace(tesearchVirementBeneficiairesCodeBeneficiaireMin.Text, "'", "''") & "'"
        End If
        If tesearchVirementBeneficiairesCodeBeneficiaireMax.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_CODE<='" & Replace(tesearchVirementBeneficiairesCodeBeneficiaireMax.Text, "'", "''") & "'"
        End If
        If tesearchVirementBeneficiairesNomMin.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_RS>='" & Replace(tesearchVirementBeneficiairesNomMin.Text, "'", "''") & "'"
        End If
        If tesearchVirementBeneficiairesNomMax.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_RS<='" & Replace(tesearchVirementBeneficiairesNomMax.Text, "'", "''") & "'"
        End If
        If tesearchVirementBeneficiairesCodePostalMin.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_CP>='" & Replace(tesearchVirementBeneficiairesCodePostalMin.Text, "'", "''") & "'"
        End If
        If tesearchVirementBeneficiairesCodePostalMax.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_CP<='" & Replace(tesearchVirementBeneficiairesCodePostalMax.Text, "'", "''") & "'"
        End If

        ' Grouping by ID_BENEF gives one row per beneficiary, and First() picks one domiciliation
        ' for the agency and the RIB made of the four bank fields joined with spaces.
        SQL &= " GROUP BY Beneficiaire.ID_BENEF ORDER BY FIRST(Beneficiaire.BENEF_CODE);"

        Return SQL

    End Function

    ''' <summary>
    ''' Lists the members of one beneficiary group: one row per domiciliation in the group, with the
    ''' group's amount, label and reference from REPERE_BENEFICIAIRE. "Aucun groupe" returns Nothing
    ''' before any filter is read, and only code and name ranges can narrow the list.
    ''' </summary>
    Private Function RechercheTraitementRechercheVIR_GROUPE_BENEF() As String

        Dim SQL As String

        If cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectedValue <> "Aucun groupe" Then
            SQL = "SELECT Beneficiaire.BENEF_CODE AS BENEF_CODE, Beneficiaire.BENEF_RS, Repere_Beneficiaire.BENEF_MONTANT, Domiciliation_Beneficiaire.DOB_AGENCE, (Domiciliation_Beneficiaire.DOB_CB + ' ' + Domiciliation_Beneficiaire.DOB_CG + ' ' + Domiciliation_Beneficiaire.DOB_COMPTE + ' ' + Domiciliation_Beneficiaire.DOB_CLERIB) As RIB, Repere_Beneficiaire.BENEF_LIBELLE, Repere_Beneficiaire.BENEF_REF, Beneficiaire.ID_BENEF, Domiciliation_Beneficiaire.DOB_CODE, Repere_Beneficiaire.BENEF_REPERE " & _
            "FROM Domiciliation_BENEFICIAIRE, Repere_BENEFICIAIRE, Societe_BENEFICIAIRE, BENEFICIAIRE " & _
            "WHERE Repere_Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF AND Beneficiaire.ID_BENEF=Societe_Beneficiaire.ID_BENEF AND Beneficiaire.ID_BENEF=Domiciliation_Beneficiaire.ID_BENEF AND Domiciliation_Beneficiaire.DOB_CODE=Repere_Beneficiaire.DOB_CODE AND Repere_Beneficiaire.BENEF_REPERE='" _
            & Replace(CType(cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectedValue, String), "'", "''") & "' AND Societe_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne.ToString
        Else
            Return Nothing
        End If
        If teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_CODE>='" & Replace(teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Text, "'", "''") & "'"
        End If
        If teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_CODE<='" & Replace(teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Text, "'", "''") & "'"
        End If
        If teselectionVirementGroupeDeBenefNomMin.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_RS>='" & Replace(teselectionVirementGroupeDeBenefNomMin.Text, "'", "''") & "'"
        End If
        If teselectionVirementGroupeDeBenefNomMax.Text <> "" Then
            SQL &= " AND Beneficiaire.BENEF_RS<='" & Replace(teselectionVirementGroupeDeBenefNomMax.Text, "'", "''") & "'"
        End If

        SQL &= ";"

        Return SQL

    End Function


End Module
