' Checks, before a bank statement extract is integrated, that its account exists in
' Domiciliation_Societe and that the extract follows on from the last statement stored for that
' account. RelevesControleExistenceCompte resolves the RIB and currency to a DOS_CODE. If there is
' no direct match it falls back to migration lookups, then to an account without a currency, then
' to an account the user creates. It returns 0, 1 or 2 and hands the id and a first-statement flag
' back ByRef. RelevesControleContinuite looks up an account by that DOS_CODE and compares its
' stored last statement date and balance with the extract's opening date and balance. Its outcome
' on a break also depends on gblnForcageIntegration, blnPoserQuestionForcage and intForcage, which
' live outside these functions, so one user answer can govern later breaks.
Imports System.Text.Encoding
Imports TurboDLL
Imports Newtonsoft.Json

Partial Module Releves

#Region "Controles"
    ''' <summary>
    ''' Returns 0 when the account is found and already has an integrated statement. Returns 1 when
    ''' this extract is the account's first: the account was found with no last statement, was given
    ''' the extract currency, or was just created. Returns 2 when integration of this extract must
    ''' stop. intIDCompte, blnPremierReleveAIntegerPourLeCompte and strSocParDefautPP are written
    ''' back ByRef, and so is intNBDeDecimal when it is passed as -1.
    ''' </summary>
    Private Function RelevesControleExistenceCompte(ByRef intIDCompte As Integer, ByRef strCodeBanque As String, ByRef strCodeGuichet As String, ByRef strCompte As String, ByRef strCleRIB As String, ByRef strDeviseExtrait As String, ByRef intNBDeDecimal As Integer, ByRef blnPremierReleveAIntegerPourLeCompte As Boolean, ByVal dblSoldeIniDuCompte As Double, ByVal strNomFichierExtrait As String, Optional intTypeReleve As Integer = 0, Optional ByRef strSocParDefautPP As String = Nothing, Optional datePremierRel As Date = Nothing) As Integer
        Dim strsql As String
        Dim datResultat As DataTable
        Dim intResultatTableResultat As Integer

        ' Starts at False, which is 0 in the Integer result; every early exit below sets 2 before
        ' leaving.
        RelevesControleExistenceCompte = False
        If dblSoldeIniDuCompte = Nothing Then dblSoldeIniDuCompte = 0
        ' -1 means the decimal count is not known, so it is taken from the currency. Because the
        ' parameter is ByRef, the caller gets back the value used in the query.
        If intNBDeDecimal = -1 Then intNBDeDecimal = GetNbDeviseFromDevise(strDeviseExtrait)
        'rechercher la dom soc avec les infos lue
        strsql = "SELECT * FROM Domiciliation_Societe, Societe " & _
            "WHERE Domiciliation_Societe.DOS_CB='" & Replace(strCodeBanque, "'", "''") & "' AND " & _
            "Domiciliation_Societe.DOS_CG='" & Replace(strCodeGuichet, "'", "''") & "' AND " & _
            "Domiciliation_Societe.DOS_COMPTE='" & Replace(strCompte, "'", "''") & "' AND " & _
            "Domiciliation_Societe.DOS_CLERIB='" & Replace(strCleRIB, "'", "''") & "' AND " & _
            "Domiciliation_Societe.DOS_DEVISE='" & Replace(strDeviseExtrait, "'", "''") & "' AND " & _
            "Domiciliation_Societe.DOS_NBDECIMALE=" & intNBDeDecimal & _
            " AND domiciliation_societe.SOC_CODE=societe.SOC_CODE "
        ' Every RIB field plus the currency and decimal count must match, with quotes doubled
        ' inside the string literals. Sorting by last statement date descending decides which row
        ' becomes row 0 when several domiciliations match, and only row 0 is used below.
        strsql &= " ORDER BY DOS_DATE_DERN_RLV DESC;"
        datResultat = BaseDeDonnees.RecupererDonneesBase(strsql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' No direct match, or a Nothing result: for a fixed set of bank codes the account is
        ' looked for again through the Releve migration helpers, using replacement bank codes and
        ' a BIC. Branches with several candidates try them in turn and stop at the first that
        ' returns rows. Any other bank code keeps the empty or Nothing result.
        If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
            If strCodeBanque = "40978" Then
                ' This bank code has its own helper, which takes no replacement code or BIC.
                datResultat = Releve.ReleveMigrationFusionPalatine(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal)
            Else

                If strCodeBanque = "14707" Then
                    Dim strNouveauCodeBanque As String = "17607"
                    Dim strNouveauBIC As String = "CCBPFRPPMTZ"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                ElseIf strCodeBanque = "10907" Then
                    Dim strNouveauCodeBanque As String = "10638"
                    Dim strNouveauBIC As String = "CCBPFRPPBDX"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    ' The second candidate bank code is tried with the same BIC, and only when the
                    ' first gave Nothing or no rows.
                    If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
                        strNouveauCodeBanque = "17169"
                        datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    End If
                ElseIf strCodeBanque = "10107" Then
                    Dim strNouveauCodeBanque As String = "15358"
                    Dim strNouveauBIC As String = "BREDFRPP"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                ElseIf strCodeBanque = "16607" Then
                    Dim strNouveauCodeBanque As String = "13379"
                    Dim strNouveauBIC As String = "CCBPFRPPPPG"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
                        strNouveauCodeBanque = "12939"
                        datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    End If
                    ' A third candidate is tried only if both earlier ones came back empty; the
                    ' BIC stays the one set at the start of the branch.
                    If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
                        strNouveauCodeBanque = "17179"
                        datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    End If
                ElseIf strCodeBanque = "14607" Then
                    Dim strNouveauCodeBanque As String = "10178"
                    Dim strNouveauBIC As String = "CCBPFRPPMAR"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
                        strNouveauCodeBanque = "15607"
                        datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    End If
                ElseIf strCodeBanque = "42559" AndAlso strCodeGuichet = "10000" Then
                    ' The bank code does not change here, so the same-code helper is used. It
                    ' receives the opening balance and first statement date, and an empty choice
                    ' on this first call.
                    Dim strNouveauCodeBanque As String = "42559"
                    Dim strNouveauBIC As String = "CCOPFRPP"
                    datResultat = Releve.ReleveMigrationFusionBanqueMemeCodeBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, CDbl(dblSoldeIniDuCompte), datePremierRel, strNouveauBIC, "")
                    ' When several candidate accounts come back, FormFusionCCOP shows them with
                    ' the extract's account number and balance, and its Tag carries the user's
                    ' pick. "exit" abandons the extract with 2. Any other Tag is passed back as
                    ' the last argument so the lookup narrows to the chosen account.
                    If datResultat.Rows.Count > 1 Then
                        Using fcoop As New FormFusionCCOP(datResultat, strCompte, CDec(dblSoldeIniDuCompte), datePremierRel, CDec(dblSoldeIniDuCompte))
                            fcoop.ShowDialog()
                            Dim strChoix As String = fcoop.Tag
                            If strChoix = "exit" Then
                                Return 2
                            Else
                                datResultat = Releve.ReleveMigrationFusionBanqueMemeCodeBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, CDbl(dblSoldeIniDuCompte), datePremierRel, strNouveauBIC, strChoix)
                            End If
                        End Using
                    End If
                ElseIf strCodeBanque = "30258" AndAlso strCodeGuichet = "10000" Then
                    Dim strNouveauCodeBanque As String = "30258"
                    Dim strNouveauBIC As String = "BATIFRP1"
                    datResultat = Releve.ReleveMigrationFusionBanqueMemeCodeBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, CDbl(dblSoldeIniDuCompte), datePremierRel, strNouveauBIC, "")
                    ' Same selection dialog and same Tag protocol as the previous branch, for this
                    ' other bank code.
                    If datResultat.Rows.Count > 1 Then
                        'Selectionner le bon compte
                        Using fcoop As New FormFusionCCOP(datResultat, strCompte, CDec(dblSoldeIniDuCompte), datePremierRel, CDec(dblSoldeIniDuCompte))
                            fcoop.ShowDialog()
                            Dim strChoix As String = fcoop.Tag
                            If strChoix = "exit" Then
                                Return 2
                            Else
                                datResultat = Releve.ReleveMigrationFusionBanqueMemeCodeBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, CDbl(dblSoldeIniDuCompte), datePremierRel, strNouveauBIC, strChoix)
                            End If
                        End Using
                    End If
                ElseIf strCodeBanque = "16807" Then
                    Dim strNouveauCodeBanque As String = "11907"
                    Dim strNouveauBIC As String = "CCBPFRPPGRE"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    ' The second candidate for this code also replaces the counter code, so both
                    ' the bank code and the guichet differ from those in the extract.
                    If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
                        strNouveauCodeBanque = "13907"
                        Dim strNouveauCodeGuichet As String = "00400"
                        datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strNouveauCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    End If
                ElseIf strCodeBanque = "15135" Then
                    Dim strNouveauCodeBanque As String = "16705"
                    Dim strNouveauBIC As String = "CEPAFRPP513"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                ElseIf strCodeBanque = "13807" Then
                    Dim strNouveauCodeBanque As String = "16707"
                    Dim strNouveauBIC As String = "CCBPFRPPNAN"
                    datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
                        strNouveauCodeBanque = "17219"
                        datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    End If
                    If datResultat Is Nothing OrElse datResultat.Rows.Count = 0 Then
                        strNouveauCodeBanque = "17149"
                        datResultat = Releve.ReleveMigrationFusionBanque(strCodeBanque, strCodeGuichet, strCompte, strDeviseExtrait, intNBDeDecimal, strNouveauCodeBanque, strNouveauBIC)
                    End If
                End If
            End If
        End If

        ' Still Nothing after any fallback means the lookup itself failed, so the extract is
        ' refused with 2.
        If datResultat Is Nothing Then
            RelevesControleExistenceCompte = 2
            Exit Function
        End If
        intResultatTableResultat = datResultat.Rows.Count

        ' With one or more rows only the first is used; for the direct query this is the row with
        ' the latest DOS_DATE_DERN_RLV.
        If intResultatTableResultat >= 1 Then
            intIDCompte = datResultat.Rows(0)("DOS_CODE")
            ' A null last statement date marks an account that exists but has never received a
            ' statement.
            If datResultat.Rows(0)("DOS_DATE_DERN_RLV") Is DBNull.Value Then
                'le compte existe mais pas encore de relevé intégré
                If intTypeReleve = 2 OrElse intTypeReleve = 3 Then
                    ' Extract types 2 and 3 are accepted only for an account that already holds a
                    ' statement. The same alert 1126 with RIB and currency is shown here and when
                    ' no account is found at all.
                    Call AlerteAfficherMessage(1126, strCodeBanque & " " & strCodeGuichet & " " & strCompte & " (" & strDeviseExtrait & ")", "", "")
                    RelevesControleExistenceCompte = 2
                    Exit Function
                End If
                blnPremierReleveAIntegerPourLeCompte = True
                ' Before the first statement is integrated, the domiciliation is updated with the
                ' extract currency, decimal count and opening balance; if that update fails the
                ' extract is refused.
                If Not Releve.ReleveMAJDomiciliationSocietePremierReleve(intIDCompte, strDeviseExtrait, intNBDeDecimal, dblSoldeIniDuCompte) Then
                    RelevesControleExistenceCompte = 2
                    Exit Function
                End If
            Else
                blnPremierReleveAIntegerPourLeCompte = False
            End If
        ElseIf intResultatTableResultat = 0 Then
            'Row.count=0 pas de compte avec le bon numéro (on continue la suite)
            If intTypeReleve = 2 OrElse intTypeReleve = 3 Then
                Call AlerteAfficherMessage(1126, strCodeBanque & " " & strCodeGuichet & " " & strCompte & " (" & strDeviseExtrait & ")", "", "")
                RelevesControleExistenceCompte = 2
                Exit Function
            End If
            'Controler si compte sans devise existe
            strsql = "SELECT * FROM Domiciliation_Societe, Societe " & _
                     "WHERE Domiciliation_Societe.DOS_CB='" & Replace(strCodeBanque, "'", "''") & "' AND " & _
                     "Domiciliation_Societe.DOS_CG='" & Replace(strCodeGuichet, "'", "''") & "' AND " & _
                     "Domiciliation_Societe.DOS_COMPTE='" & Replace(strCompte, "'", "''") & "' AND " & _
                     "Domiciliation_Societe.DOS_CLERIB='" & Replace(strCleRIB, "'", "''") & "' AND " & _
                     "(Domiciliation_Societe.DOS_DEVISE IS NULL or Domiciliation_Societe.DOS_DEVISE='' ) AND domiciliation_societe.SOC_CODE=societe.SOC_CODE"
            ' Second attempt with the same bank, counter, account and key, but requiring a null or
            ' empty currency. The decimal count is not part of this filter.
            Dim tblResultatCompteSansDevise As DataTable = BaseDeDonnees.RecupererDonneesBase(strsql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            If tblResultatCompteSansDevise Is Nothing Then
                RelevesControleExistenceCompte = 2
                Exit Function
            End If
            Select Case tblResultatCompteSansDevise.Rows.Count
                Case 0 'On n'a pas trouvé de compte dans la table dom soc correspondant à l'extrait
                    Dim msgb As MsgBoxResult
                    ' Alert 6202 asks whether to create the account. Only a Yes opens the creation
                    ' form, prefilled with the RIB, currency, decimals and the current default
                    ' company.
                    msgb = AlerteAfficherMessage(6202, strCodeBanque & " " & strCodeGuichet & " " & strCompte & " (" & strDeviseExtrait & ")", "", "")
                    If msgb = MsgBoxResult.Yes Then
                        'créer compte
                        Dim fcmf As New ClsModalForm(ClsModalForm.Type_Form.FormReleveCreerCompte, gfrmMainForm, strCodeBanque, strCodeGuichet, strCompte, strCleRIB, strDeviseExtrait, intNBDeDecimal, strSocParDefautPP)
                        fcmf.ShowDialog()
                        'récupérer Soc Par défaut PP
                        strSocParDefautPP = fcmf.strSocParDefaut
                        If fcmf.tag IsNot Nothing Then
                            ' A Tag left at Nothing means the form closed without creating
                            ' anything. Otherwise the new DOS_CODE is read as the last inserted id
                            ' in the ModuleSociete database, and the extract counts as the
                            ' account's first statement.
                            intIDCompte = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSociete.BDD, -1, Nothing, Nothing)
                            blnPremierReleveAIntegerPourLeCompte = True
                        Else
                            'Ne souhaite pas créer de compte
                            ReleveRenseignerRapportIntegrationExtrait("Compte non renseigné par l'utilisateur.", strNomFichierExtrait, strCodeBanque, strCodeGuichet, strCompte, strCleRIB, strDeviseExtrait)
                            ' Declining inside the form writes the reason to the integration
                            ' report and also shows alert 1105. Answering No to 6202 only writes
                            ' the report.
                            Call AlerteAfficherMessage(1105, "", "", "")
                            RelevesControleExistenceCompte = 2
                            Exit Function
                        End If
                    Else
                        'Ne souhaite pas créer de compte
                        Call ReleveRenseignerRapportIntegrationExtrait("Compte non renseigné par l'utilisateur.", strNomFichierExtrait, strCodeBanque, strCodeGuichet, strCompte, strCleRIB, strDeviseExtrait)
                        RelevesControleExistenceCompte = 2
                        Exit Function
                    End If
                Case Else
                    ' With one or more currency-less matches the first row is taken, and the
                    ' extract is marked as the account's first statement before the user has
                    ' answered.
                    intIDCompte = tblResultatCompteSansDevise.Rows(0)("DOS_CODE")
                    blnPremierReleveAIntegerPourLeCompte = True
                    Dim msgb As MsgBoxResult
                    ' Alert 6200 proposes attaching the extract currency to that account. Yes
                    ' stores it, with the decimals and opening balance, through the same
                    ' first-statement update. No shows alert 1104 and refuses the extract with 2.
                    msgb = AlerteAfficherMessage(6200, strCodeBanque & " " & strCodeGuichet & " " & strCompte, strDeviseExtrait, "")
                    If msgb = MsgBoxResult.Yes Then
                        'Ajouter la devise au compte en DomSoc
                        If Not Releve.ReleveMAJDomiciliationSocietePremierReleve(intIDCompte, strDeviseExtrait, intNBDeDecimal, dblSoldeIniDuCompte) Then
                            RelevesControleExistenceCompte = 2
                            Exit Function
                        End If
                    Else
                        Call AlerteAfficherMessage(1104, "", "", "")
                        RelevesControleExistenceCompte = 2
                        Exit Function
                    End If
            End Select
        End If
        ' Reaching this point means the account is resolved, and the flag alone separates 1 (first
        ' statement) from 0 (continuing account).
        If blnPremierReleveAIntegerPourLeCompte Then
            RelevesControleExistenceCompte = 1
        Else
            RelevesControleExistenceCompte = 0
        End If
    End Function


    ''' <summary>
    ''' Types 2 and 3 skip the check entirely. Otherwise the stored last statement date and balance
    ''' are compared with the incoming extract. On a break, the result and blnStopperIntegration
    ''' depend on gblnForcageIntegration, blnPoserQuestionForcage and intForcage, which keep their
    ''' values between calls. The result is an Integer, so Return False gives 0.
    ''' </summary>
    Private Function RelevesControleContinuite(ByVal intIDCompte As String, ByVal DateDebutDuReleveSuivant As Date, ByVal dblSoldeDebutDuReleveSuivant As Double, ByVal strNomFichierExtrait As String, Optional intTypeReleve As Integer = 0, Optional ByRef blnStopperIntegration As Boolean = False) As Integer
        'retourne :0=>pas dans la continuité, 1=>dans la continuité, 2 ou /= de Nothing=>pas de continuité et intervention de l'utilisateur

        Dim strsql As String
        Dim datResultat As DataTable
        Dim datDateDerniererReleve As Date
        Dim dblSoldeDernierReleve As Double

        If intTypeReleve = 2 OrElse intTypeReleve = 3 Then
            Return 1
        End If

        ' Default 0. This is also what comes back when the forcing form's Tag matches none of the
        ' cases 1 to 4.
        RelevesControleContinuite = False

        'rechercher la dom soc avec les infos lue
        strsql = "SELECT * FROM Domiciliation_Societe WHERE Domiciliation_Societe.DOS_CODE=" & Val(intIDCompte) & ";"
        datResultat = BaseDeDonnees.RecupererDonneesBase(strsql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        ' A failed lookup and an unknown id both give 0, the same value as an unforced break.
        If datResultat Is Nothing Then
            Return False
        End If
        If datResultat.Rows.Count = 0 Then 'Il n'y a pas de compte on a donc une solution
            Return False
        End If
        'Il y a un compte avec le bon n° la boucle du dessus a été passée on a donc plus qu'à récupérer les données pour le contrôler
        If datResultat.Rows(0)("DOS_DATE_DERN_RLV") IsNot DBNull.Value Then
            datDateDerniererReleve = datResultat.Rows(0)("DOS_DATE_DERN_RLV")
        End If
        If datResultat.Rows(0)("DOS_SOLDE_DERN_RLV") IsNot DBNull.Value Then
            dblSoldeDernierReleve = datResultat.Rows(0)("DOS_SOLDE_DERN_RLV")
        End If
        ' An account with neither a last date nor a balance has nothing to compare against, so any
        ' extract is accepted. A stored date with a zero balance is still compared.
        If datDateDerniererReleve = Nothing And dblSoldeDernierReleve = 0 Then
            Return 1
        End If
        ' Continuity needs the new opening date on the same calendar day as the last statement
        ' date, and exactly the same balance. For example, a last statement at 1500.00 followed by
        ' an extract opening that same day at 1500.00 gives 1. Opening at 1499.99, or one day
        ' later, is a break.
        If (Not DateDiff(DateInterval.Day, datDateDerniererReleve, DateDebutDuReleveSuivant) = 0) Or dblSoldeDernierReleve <> dblSoldeDebutDuReleveSuivant Then
            ' With forcing enabled the user is asked through the form. Once an answer clears
            ' blnPoserQuestionForcage, later breaks skip the form and return the stored
            ' intForcage.
            If gblnForcageIntegration Then
                If blnPoserQuestionForcage Then
                    Dim fcmf As New ClsModalForm(ClsModalForm.Type_Form.FormMessage, gfrmMainForm)
                    fcmf.ShowDialog()
                    Select Case CInt(fcmf.tag)
                        Case 1 'Forcage permanent
                            ' Permanent forcing: 2 is stored, so every later break returns 2
                            ' without asking.
                            intForcage = 2
                            blnPoserQuestionForcage = False
                            Return 2
                        Case 2 'Ouverture 1 fois
                            ' One-time stop: the break is written to the report and shown with
                            ' alert 8114. intForcage 0 then makes every later break return 0
                            ' silently.
                            Call ReleveRenseignerRapportIntegrationExtrait("Problème dans la continuité de l'extrait.", strNomFichierExtrait, datResultat.Rows(0)("DOS_CB"), datResultat.Rows(0)("DOS_CG"), datResultat.Rows(0)("DOS_COMPTE"), datResultat.Rows(0)("DOS_CLERIB"), datResultat.Rows(0)("DOS_DEVISE"))
                            Dim strCompteMessage As String = datResultat.Rows(0)("DOS_CB").ToString & " " & _
                                    datResultat.Rows(0)("DOS_CG").ToString & " " & _
                                    datResultat.Rows(0)("DOS_COMPTE").ToString & " " & _
                                    datResultat.Rows(0)("DOS_CLERIB").ToString & " en " & _
                                    datResultat.Rows(0)("DOS_DEVISE").ToString
                            strsql = "SELECT SOCIETE.SOC_NOM FROM SOCIETE, Domiciliation_Societe WHERE SOCIETE.SOC_CODE=Domiciliation_Societe.SOC_CODE AND Domiciliation_Societe.DOS_CODE=" & Val(intIDCompte) & ";"
                            Dim tblSociete As DataTable = BaseDeDonnees.RecupererDonneesBase(strsql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                            ' The company name falls back to "-" when the join returns nothing;
                            ' the same fallback is used in the other two branches.
                            Dim strNomSociete As String = "-"
                            If tblSociete IsNot Nothing AndAlso tblSociete.Rows.Count > 0 Then
                                strNomSociete = tblSociete.Rows(0)(0)
                            End If
                            Call AlerteAfficherMessage(8114, strCompteMessage, strNomSociete, "")
                            intForcage = 0
                            blnPoserQuestionForcage = False
                            Return False
                        Case 3 'Ne pas intégrer les relevés en problème sans continuité
                            ' Skips this extract only. blnPoserQuestionForcage stays set, so the
                            ' form appears again at the next break.
                            Return 2
                        Case 4 'Stopper l'intégration
                            Call ReleveRenseignerRapportIntegrationExtrait("Problème dans la continuité de l'extrait.", strNomFichierExtrait, datResultat.Rows(0)("DOS_CB"), datResultat.Rows(0)("DOS_CG"), datResultat.Rows(0)("DOS_COMPTE"), datResultat.Rows(0)("DOS_CLERIB"), datResultat.Rows(0)("DOS_DEVISE"))
                            Dim strMessage As String = ""
                            ' The alert shows the IBAN when one is stored; otherwise it shows
                            ' bank, counter, account, key and currency.
                            If datResultat.Rows(0)("DOS_IBAN") IsNot DBNull.Value AndAlso datResultat.Rows(0)("DOS_IBAN").ToString <> "" Then
                                strMessage = datResultat.Rows(0)("DOS_IBAN").ToString
                            Else
                                strMessage = datResultat.Rows(0)("DOS_CB").ToString & " " & _
                                        datResultat.Rows(0)("DOS_CG").ToString & " " & _
                                        datResultat.Rows(0)("DOS_COMPTE").ToString & " " & _
                                        datResultat.Rows(0)("DOS_CLERIB").ToString & " en " & _
                                        datResultat.Rows(0)("DOS_DEVISE").ToString
                            End If
                            strsql = "SELECT SOCIETE.SOC_NOM FROM SOCIETE, Domiciliation_Societe WHERE SOCIETE.SOC_CODE=Domiciliation_Societe.SOC_CODE AND Domiciliation_Societe.DOS_CODE=" & Val(intIDCompte) & ";"
                            Dim tblSociete As DataTable = BaseDeDonnees.RecupererDonneesBase(strsql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                            Dim strNomSociete As String = "-"
                            If tblSociete IsNot Nothing AndAlso tblSociete.Rows.Count > 0 Then
                                strNomSociete = tblSociete.Rows(0)(0)
                            End If
                            Call AlerteAfficherMessage(8114, strMessage, strNomSociete, "")
                            ' Like the non-forcing path, this stops the whole integration
                            ' through the ByRef flag and switches the question off.
                            intForcage = 0
                            blnPoserQuestionForcage = False
                            blnStopperIntegration = True
                            Return False
                    End Select
                Else
                    ' Replays the earlier answer: 2 after permanent forcing, 0 after choice 2 or
                    ' 4.
                    Return intForcage
                End If
            Else
                ' Without forcing, each break is reported and shown with alert 9000 while
                ' blnPoserQuestionForcage is set. Cancel stops the integration and switches the
                ' question off, so later breaks return 0 with no report.
                If blnPoserQuestionForcage Then
                    'Problème dans la continnuité des extraits de ce compte
                    Call ReleveRenseignerRapportIntegrationExtrait("Problème dans la continuité de l'extrait.", strNomFichierExtrait, datResultat.Rows(0)("DOS_CB"), datResultat.Rows(0)("DOS_CG"), datResultat.Rows(0)("DOS_COMPTE"), datResultat.Rows(0)("DOS_CLERIB"), datResultat.Rows(0)("DOS_DEVISE"))
                    Dim strCompteMessage As String = datResultat.Rows(0)("DOS_CB").ToString & " " & _
                            datResultat.Rows(0)("DOS_CG").ToString & " " & _
                            datResultat.Rows(0)("DOS_COMPTE").ToString & " " & _
                            datResultat.Rows(0)("DOS_CLERIB").ToString & " en " & _
                            datResultat.Rows(0)("DOS_DEVISE").ToString
                    strsql = "SELECT SOCIETE.SOC_NOM FROM SOCIETE, Domiciliation_Societe WHERE SOCIETE.SOC_CODE=Domiciliation_Societe.SOC_CODE AND Domiciliation_Societe.DOS_CODE=" & Val(intIDCompte) & ";"
                    Dim tblSociete As DataTable = BaseDeDonnees.RecupererDonneesBase(strsql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                    Dim strNomSociete As String = "-"
                    If tblSociete IsNot Nothing AndAlso tblSociete.Rows.Count > 0 Then
                        strNomSociete = tblSociete.Rows(0)(0)
                    End If
                    Dim msg As MsgBoxResult
                    msg = AlerteAfficherMessage(9000, strCompteMessage, strNomSociete, "")
                    If msg = Microsoft.VisualBasic.MsgBoxResult.Cancel Then
                        intForcage = 0
                        blnPoserQuestionForcage = False
                        blnStopperIntegration = True
                    End If
                End If
                ' Every unforced break returns 0, whatever the user answered.
                Return False
            End If
        Else
            ' Same day and same balance: the extract continues the account.
            Return 1
        End If
    End Function
#End Region

End Module
