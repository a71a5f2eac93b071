' Converts beneficiaries from one of two source databases, chosen by the text "Domestique" or
' "Europeen", into the SEPA credit transfer database, together with their company links, bank
' domiciliations and the reperes attached to those domiciliations. For each source beneficiary,
' the code normalises its text fields and creates the target beneficiary with
' SEPAConvBeneficiaire. It then links that beneficiary to every company the source links it to.
' For each domiciliation whose account is not yet on the target, it resolves the bank and converts
' the domiciliation with SEPAConvDomiciliation, then its reperes with SEPAConvReperes.
' Module-level counters and message lists are shared state: the counters are reset on entry, and
' progress goes through the waiting form's background worker.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule


Partial Module CreditTransfert


#Region "_Conversion SEPA "
    ''' <summary>
    ''' Returns False as soon as a query returns Nothing, a link check fails or a conversion helper
    ''' reports failure, and True once every row has been processed. An exception raised while
    ''' handling one beneficiary's companies is logged, and the loop moves on to the next
    ''' beneficiary.
    ''' </summary>
    Public Function ConvertirSEPABeneficiaires(ByVal FormAttenteConversion As FormAttenteUtilisateur, ByVal strBeneficiaireAConvertirEnEurovirement As String) As Boolean

        ' The beneficiary, account, bank and repere counters are module state, so they are zeroed
        ' here and totals cover only this run. In the code shown, only the erroneous beneficiary
        ' and account counters are incremented.
        intBeneficiairesOK = 0
        intBeneficiairesErrone = 0
        intBeneficiairesDejaPresent = 0

        intComptesOK = 0
        intComptesErrone = 0
        intComptesDejaPresent = 0

        intBanquesOK = 0
        intBanquesErrone = 0
        intBanquesDejaPresent = 0

        intReperesOK = 0
        intReperesErrone = 0
        intReperesDejaPresent = 0


        Dim requete As String
        Dim dt1 As DataTable
        Dim i As Integer


        '+++++++++++++++++++++++++++++++++
        ' Convertir les noms des sociétés
        '+++++++++++++++++++++++++++++++++
        '-- Définition des champs --'
        Dim idColumn As New DataColumn
        ' These two columns become the schema of an in-memory company table keyed on SOC_CODE.
        Dim nomColumn As New DataColumn
        idColumn.ColumnName = "SOC_CODE"
        nomColumn.ColumnName = "SOC_NOM"

        '-- Création de la requete --'
        Dim requeteSoc As String = " SELECT SOC_CODE, SOC_NOM  FROM SOCIETE ; "
        ' Reads every company code and name from the company database.
        Dim dtSoc As DataTable = RecupererDonneesBase(requeteSoc, _
                                                      ModuleSociete.BDD, _
                                                      True)
        '-- Création de la datatable Societes --'
        Dim Societe As New DataTable
        Dim Columns As DataColumnCollection = Societe.Columns

        Columns.AddRange(New DataColumn() {idColumn, nomColumn})
        Dim primarykey(1) As DataColumn
        primarykey(0) = idColumn
        Societe.PrimaryKey = primarykey

        '-- Remplissage de la datatable Societe --'
        For Each DgdtSoc As DataRow In dtSoc.Rows
            ' Rows.Add copies each code and name into the keyed table. Because SOC_CODE is the
            ' primary key, a code that appears twice in the query result would raise a
            ' ConstraintException here.
            Societe.Rows.Add(DgdtSoc("SOC_CODE"), DgdtSoc("SOC_NOM"))
        Next

        '***************** Traiter BENEFICIAIREs *********************************

        requete = ""

        ' Lets the UI process pending messages before the long beneficiary queries start.
        Application.DoEvents()

        'quel benef voulez vous convertir??
        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
            requete = " SELECT DISTINCT Count(BANQUE.InstitutionName) AS CompteDeInstitutionName,  BANQUE.IbanCountryCode,  LEFT(InstitutionName, 210) AS InstitutionName_70  FROM BANQUE  WHERE BANQUE.UniqueBicCode LIKE '____________045061%'  GROUP BY BANQUE.IbanCountryCode, LEFT(InstitutionName, 210) ; "
        End If

        ' dt1 starts as an empty table rather than Nothing. If the source choice is neither
        ' "Domestique" nor "Europeen", no query runs, the loop below has no rows and the function
        ' returns True.
        dt1 = New DataTable



        i = 0
        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then

            ' The joins yield one row per domiciliation and company pair, so grouping on ID_BENEF
            ' with FIRST collapses them to one row per beneficiary. Postal code and city are
            ' placed in AD3 and AD4, the country is forced to FR, and the reference and mail are
            ' left empty. Only beneficiaries with at least one domiciliation and a non-null
            ' company link are returned.
            requete = " SELECT FIRST( BENEFICIAIRE.ID_BENEF) as ID_BENEF, " & _
 " FIRST(BENEFICIAIRE.BENEF_CODE) as BENEF_CODE, " & _
 " FIRST(BENEFICIAIRE.BENEF_RS) as BENEF_RS, " & _
 " FIRST(BENEFICIAIRE.BENEF_AD1) as BENEF_AD1, " & _
 " FIRST(BENEFICIAIRE.BENEF_AD2) as BENEF_AD2, " & _
 " FIRST(BENEFICIAIRE.BENEF_CP) as BENEF_AD3, " & _
 " FIRST(BENEFICIAIRE.BENEF_VILLE) as BENEF_AD4, " & _
 " 'FR' as BENEF_CODEPAYS, " & _
 " '' as BENEF_REF, " & _
 " '' as BENEF_MAIL , " & _
 " FIRST(SOCIETE_BENEFICIAIRE.SOC_CODE) AS SOC_CODE " & _
 " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE " & _
 " WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) " & _
 " AND (SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF)) " & _
 " AND Not SOCIETE_BENEFICIAIRE.SOC_CODE IS NULL " & _
 " GROUP BY BENEFICIAIRE.ID_BENEF ORDER BY BENEFICIAIRE.ID_BENEF;"
            ' The domestic beneficiaries are read from the ModuleVirement database.
            dt1 = RecupererDonneesBase(requete, _
            ModuleVirement.BDD, True)
        ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
            'liste des codes pays demandé à l'utilisateur
            ' 1 - Récupération des codes pays
            Dim strRequeteCodePays As String = "SELECT * FROM CODE_PAYS;"
            ' Holds the allowed country codes as a quoted, comma-separated SQL list; it stays
            ' empty if CODE_PAYS returns no rows.
            Dim strListPays As String = ""

            Dim dtCodePays As DataTable = RecupererDonneesBase(strRequeteCodePays, _
                                                               BaseDeDonnees.ListeBDD.BPEURO, _
                                                               True)
            ' 2 - Creation de la liste pour la requete
            If dtCodePays IsNot Nothing AndAlso dtCodePays.Rows.Count <> 0 Then
                ' Apostrophes are doubled so that each code stays a valid SQL literal. For
                ' example, rows FR and BE produce 'FR', 'BE'.
                strListPays = "'" & dtCodePays.Rows(0)("FOR_CODE").ToString.Replace("'", "''") & "'"
                If dtCodePays.Rows.Count > 1 Then
                    For i = 1 To dtCodePays.Rows.Count - 1
                        strListPays = strListPays & ", '" & dtCodePays.Rows(i)("FOR_CODE").ToString.Replace("'", "''") & "'"
                    Next
                End If
            End If


            ' For the European source, the address lines shift down by one: AD2 is blanked, the
            ' source AD2 becomes AD3 and the source AD3 becomes AD4. The national id goes into
            ' BENEF_REF. Rows are limited to type '1' domiciliations, beneficiary and bank
            ' countries in the list, a non-empty and non-null BIC, a non-null IBAN and a non-null
            ' company.
            requete = "SELECT FIRST( BENEFICIAIRE.ID_BENEF) as ID_BENEF, " & _
                        " FIRST(BENEFICIAIRE.BENEF_CODE) as BENEF_CODE, " & _
                        " FIRST(BENEFICIAIRE.BENEF_RS) as BENEF_RS, " & _
                        " FIRST(BENEFICIAIRE.BENEF_AD1) as BENEF_AD1, " & _
                        " '' AS BENEF_AD2," & _
                        " FIRST(BENEFICIAIRE.BENEF_AD2) as BENEF_AD3, " & _
                        " FIRST(BENEFICIAIRE.BENEF_AD3) as BENEF_AD4, " & _
                        " FIRST(BENEFICIAIRE.BENEF_CODEPAYS) as BENEF_CODEPAYS, " & _
                        " FIRST(BENEFICIAIRE.BENEF_IDNAT) as BENEF_REF, " & _
                        " FIRST(BENEFICIAIRE.BENEF_MAIL) as BENEF_MAIL " & _
                        " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, " & _
                        " SOCIETE_BENEFICIAIRE, " & _
                        " BANQUE " & _
                        " WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) " & _
                        " AND (SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) " & _
                        " AND (DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE)) " & _
                        " AND BENEF_CODEPAYS IN (" & strListPays & ") " & _
                        " AND DOB_TYPE='1' " & _
                        " AND BQE_CODEPAYS IN (" & strListPays & ") " & _
                        " AND BANQUE.BQE_BIC<> """" " & _
                        " AND Not DOMICILIATION_BENEFICIAIRE.DOB_IBAN IS NULL " & _
                        " AND Not BANQUE.BQE_BIC IS NULL " & _
                        " AND Not SOCIETE_BENEFICIAIRE.SOC_CODE IS NULL " & _
                        " GROUP BY BENEFICIAIRE.ID_BENEF " & _
                        " ORDER BY BENEFICIAIRE.ID_BENEF;"

            dt1 = Nothing
            ' The European beneficiaries are read from the ModuleVIREUR database.
            dt1 = RecupererDonneesBase(requete, _
                                       ModuleVIREUR.BDD, _
                                       True)

        End If

        ' Nothing from RecupererDonneesBase means the beneficiary query failed; alert 8108 shows
        ' the SQL text and nothing is converted.
        If dt1 Is Nothing Then
            Alerte1.AlerteAfficherMessage(8108, requete, "", "")
            Return False
        End If


        ' The progress bar runs from 0 to the row count minus 1 in steps of 1. ReportProgress(2)
        ' is sent once before the loop and ReportProgress(1) once per beneficiary, so the bar
        ' advances one step per row.
        With General.clsDonneesUtilisateurAttenteUtilisateur
            .ProgressBarModifierMin = 0
            .ProgressBarModifierMax = dt1.Rows.Count - 1
            .ProgressBarModifierStep = 1
        End With
        FormAttenteConversion.bgwAttenteUtilisateur.ReportProgress(2)

        For Each dg1 As DataRow In dt1.Rows


            ' IdBenefDome is the beneficiary id in the source database; IdBenefEuro is the id
            ' SEPAConvBeneficiaire returns for the target record. Later queries use each id
            ' against its own database.
            Dim IdBenefDome As Integer
            Dim IdBenefEuro As Integer

            FormAttenteConversion.bgwAttenteUtilisateur.ReportProgress(1)
            'Charger toutes les données du beneficiaire
            IdBenefDome = CInt(dg1("ID_BENEF"))
            ' Each field is converted to a string, and accents are replaced on every field except
            ' the country code and the mail. The row is edited in place, and this normalised row
            ' is what SEPAConvBeneficiaire receives.
            dg1("BENEF_CODE") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(dg1("BENEF_CODE"), False, True))
            dg1("BENEF_RS") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(dg1("BENEF_RS"), False, True))
            dg1("BENEF_AD1") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(dg1("BENEF_AD1"), False, True))
            dg1("BENEF_AD2") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(dg1("BENEF_AD2"), False, True))
            dg1("BENEF_AD3") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(dg1("BENEF_AD3"), False, True))
            dg1("BENEF_AD4") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(dg1("BENEF_AD4"), False, True))
            dg1("BENEF_CODEPAYS") = TurboDLL.General.TransformeCStr(dg1("BENEF_CODEPAYS"), False, True)
            dg1("BENEF_REF") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(dg1("BENEF_REF"), False, True))
            dg1("BENEF_MAIL") = TurboDLL.General.TransformeCStr(dg1("BENEF_MAIL"), False, True)

            'si pas d'erreur de sql
            Application.DoEvents()
            ' A result of -1 or 0 means the beneficiary was not created. It is counted, alert
            ' 51161 shows the value, and the whole run stops with False instead of moving on to
            ' the next beneficiary.
            IdBenefEuro = SEPAConvBeneficiaire(dg1)
            Select Case IdBenefEuro
                Case -1, 0
                    Alerte1.AlerteAfficherMessage(51161, IdBenefEuro.ToString, "", "")
                    intBeneficiairesErrone = intBeneficiairesErrone + 1
                    Return False
                Case Else
            End Select


            ' Vérifier si le Beneficiaire appartient à une ou plusieurs sociétés
            requete = "SELECT SOC_CODE,  ID_BENEF  FROM SOCIETE_BENEFICIAIRE  WHERE ID_BENEF = " & IdBenefDome & ";"
            Dim dt2bis As DataTable = Nothing

            ' The company links are read from the same source database as the beneficiary list.
            If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                dt2bis = RecupererDonneesBase(requete, _
                                    ModuleVirement.BDD, _
                                    True)
            ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                dt2bis = RecupererDonneesBase(requete, _
                                    ModuleVIREUR.BDD, _
                                    True)
            End If

            ' A missing table or no company rows stops the run. The beneficiary query already
            ' required a non-null company link, so at least one row is normally expected.
            If dt2bis Is Nothing OrElse dt2bis.Rows.Count <= 0 Then

                Alerte1.AlerteAfficherMessage(8108, requete, "", "")
                Return False
            End If


            'pour toutes les sociétes auxquelles appartient ce benef
            Try


                Dim countComptes As Integer = 0
                ' dt3Bis holds the target link rows for one company, read before and, if needed,
                ' after the insert.
                Dim dt3Bis As New DataTable

                requete = ""
                ' The steps that follow, domiciliations included, run once per company. For a
                ' beneficiary in two companies, the second pass finds the accounts already present
                ' through the count check below and skips them.
                For Each dg2bis As DataRow In dt2bis.Rows

                    'convertir les données en string
                    dg2bis("SOC_CODE") = TurboDLL.General.TransformeCStr(dg2bis("SOC_CODE"), False, True)
                    dg2bis("ID_BENEF") = TurboDLL.General.TransformeCStr(dg2bis("ID_BENEF"), False, True)
                    ' Looks for an existing link between this company and the target beneficiary
                    ' id in the SEPA database.
                    requete = " SELECT * FROM SOCIETE_BENEFICIAIRE  WHERE SOC_CODE = " & SEPARecupererDonneesLigne(dg2bis, "SOC_CODE").ToString & " AND ID_BENEF = " & IdBenefEuro & ";"
                    dt3Bis = Nothing
                    dt3Bis = RecupererDonneesBase(requete, _
                                       ModuleSEPACreditTransfert.BDD, _
                                       True)
                    If dt3Bis Is Nothing Then
                        Alerte1.AlerteAfficherMessage(8108, requete, "", "")
                        Return False
                    End If


                    ' PREMIERE PARTIE : ajouter le beneficiaire Europeen a la/les société(s)
                    If dt3Bis.Rows.Count = 0 Then


                        requete = " INSERT INTO SOCIETE_BENEFICIAIRE" & _
                                  " ( " & _
                                  " SOC_CODE, " & _
                                  " ID_BENEF " & _
                                  " )" & _
                                  " VALUES ( " & SEPARecupererDonneesLigne(dg2bis, "SOC_CODE").ToString & ", " & IdBenefEuro & "  ) ; "


                        ' ExecuterRequete returning 1 is taken as one row inserted; only then is
                        ' the link read again to confirm it.
                        If (ExecuterRequete(requete, _
                                            ModuleSEPACreditTransfert.BDD, _
                                            False, _
                                            Nothing, _
                                            True) = 1) Then

                            'verification que le beneficiaire a bien été inseré
                            requete = " SELECT * FROM SOCIETE_BENEFICIAIRE  WHERE SOC_CODE = " & dg2bis("SOC_CODE").ToString & " AND ID_BENEF = " & IdBenefEuro & ";"
                            dt3Bis = Nothing
                            dt3Bis = RecupererDonneesBase(requete, _
                                               ModuleSEPACreditTransfert.BDD, _
                                               True)
                            If dt3Bis.Rows.Count = 0 Then
                            End If


                        End If


                    End If

                    ' Whichever path was taken, dt3Bis must now hold the link. If the insert did
                    ' not return 1, dt3Bis still has the zero rows of the first select, so alert
                    ' 8108 is shown and the run stops.
                    If dt3Bis.Rows.Count = 0 Then

                        Alerte1.AlerteAfficherMessage(8108, requete, "", "")
                        Return False
                    End If

                    '------------------------------------------------------------------------------------------------------
                    ' DEUXIEME PARTIE : convertir une domiciliation, le repère s'y raccrochant, loguer tout ça avec socs
                    '------------------------------------------------------------------------------------------------------

                    Dim DomiId As Integer
                    Dim RepereId As Integer
                    Dim dt4 As New DataTable
                    Dim dg3 As DataRow
                    Dim strTypeInsti As String

                    ' dt4 receives the domiciliations of the source beneficiary; each
                    ' domiciliation leads to at most one repere.
                    dt4 = Nothing


                    'requete visant la ou les domiciliations associés à ce bénéficiaire, que l'on va traiter
                    'à chaque traitement de domiciliation correspond un repere
                    If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then

                        'ITERATION
                        'pour toutes les domiciliations lié à ce bénéf
                        requete = "SELECT DOB_CODE,  ID_BENEF,  DOB_CB,  DOB_CG,  DOB_COMPTE,  DOB_CLERIB,  DOB_AGENCE,  '' AS DOB_IBAN  FROM DOMICILIATION_BENEFICIAIRE  WHERE ID_BENEF = " & IdBenefDome & ";"
                        dt4 = RecupererDonneesBase(requete, _
                                                 ModuleVirement.BDD, _
                                                 True)

                    ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then 'EUROPEEN
                        ' The European query keeps only type '1' domiciliations, matching the
                        ' filter of the beneficiary query.
                        requete = "SELECT * FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF = " & IdBenefDome & " AND DOB_TYPE='1';"
                        dt4 = RecupererDonneesBase(requete, _
                                                 ModuleVIREUR.BDD, _
                                                 True)
                    End If



                    ' A failed domiciliation query stops the run with alert 8108.
                    If dt4 Is Nothing Then

                        Alerte1.AlerteAfficherMessage(8108, requete, "", "")
                        Return False
                    End If
                    'convertir une domiciliation

                    strTypeInsti = ""
                    ' compteur2 counts the domiciliations of this company pass whose repere step
                    ' was reached.
                    Dim compteur2 As Integer = 0
                    Dim compteur As Integer

                    ' The For Each expression is evaluated once, so it keeps enumerating the
                    ' original rows even though dt4 is reassigned in the European branch below.
                    For Each dg3 In dt4.Rows

                        'convertir les données en string
                        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                            ' The columns are converted to strings in place so that the
                            ' concatenations and SQL fragments below work on text. The RIB parts
                            ' exist only in the domestic row.
                            dg3("DOB_CODE") = TurboDLL.General.TransformeCStr(dg3("DOB_CODE"), False, True)
                            dg3("ID_BENEF") = TurboDLL.General.TransformeCStr(dg3("ID_BENEF"), False, True)
                            dg3("DOB_CB") = TurboDLL.General.TransformeCStr(dg3("DOB_CB"), False, True)
                            dg3("DOB_CG") = TurboDLL.General.TransformeCStr(dg3("DOB_CG"), False, True)
                            dg3("DOB_COMPTE") = TurboDLL.General.TransformeCStr(dg3("DOB_COMPTE"), False, True)
                            dg3("DOB_CLERIB") = TurboDLL.General.TransformeCStr(dg3("DOB_CLERIB"), False, True)
                            dg3("DOB_AGENCE") = TurboDLL.General.TransformeCStr(dg3("DOB_AGENCE"), False, True)
                            dg3("DOB_IBAN") = TurboDLL.General.TransformeCStr(dg3("DOB_IBAN"), False, True)

                        ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                            dg3("DOB_CODE") = TurboDLL.General.TransformeCStr(dg3("DOB_CODE"), False, True)
                            dg3("ID_BENEF") = TurboDLL.General.TransformeCStr(dg3("ID_BENEF"), False, True)
                            dg3("DOB_AGENCE") = TurboDLL.General.TransformeCStr(dg3("DOB_AGENCE"), False, True)
                            dg3("DOB_IBAN") = TurboDLL.General.TransformeCStr(dg3("DOB_IBAN"), False, True)
                        End If

                        ' Verifier si le compte bancaire lie a la domic est deja SEPArable
                        Dim dtComptesEurovirement As New DataTable

                        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                            ' First IBAN, built from bank code, branch, account and key with
                            ' country FR. In the "Domestique" case below it is rebuilt with the
                            ' bank's own country.
                            dg3("DOB_IBAN") = SEPAConvertirRIB(dg3("DOB_CB").ToString & _
                                       dg3("DOB_CG").ToString & _
                                       dg3("DOB_COMPTE").ToString & _
                                       dg3("DOB_CLERIB").ToString, "FR")
                            ' The pattern skips four characters (country code and check digits)
                            ' and then matches bank, branch, account number and RIB key. Only the
                            ' same account of this beneficiaire therefore counts as present.
                            requete = " SELECT COUNT(*) AS nbComptes  FROM DOMICILIATION_BENEFICIAIRE INNER JOIN  BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE  WHERE ID_BENEF = " & IdBenefEuro & " AND DOB_IBAN LIKE '____" & dg3("DOB_CB").ToString.Replace("'", "''") & dg3("DOB_CG").ToString.Replace("'", "''") & dg3("DOB_COMPTE").ToString.Replace("'", "''") & dg3("DOB_CLERIB").ToString.Replace("'", "''") & "%'"
                            dtComptesEurovirement = RecupererDonneesBase(requete, _
                                               ModuleSEPACreditTransfert.BDD, _
                                               True)

                        ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                            ' European accounts are matched on the exact IBAN of the target
                            ' beneficiary, with apostrophes doubled.
                            requete = " SELECT COUNT(*) AS nbComptes  FROM DOMICILIATION_BENEFICIAIRE INNER JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE  WHERE ID_BENEF = " & IdBenefEuro & " AND DOB_IBAN  = '" & dg3("DOB_IBAN").ToString.Replace("'", "''") & "' "
                            dtComptesEurovirement = RecupererDonneesBase(requete, _
                                               ModuleSEPACreditTransfert.BDD, _
                                               True)
                        End If

                        ''--------------------------------------------------------
                        'Si le compte n'existe pas sur le Benef Euro
                        If CInt(dtComptesEurovirement.Rows(0)("nbComptes")) = 0 Then

                            Dim dr2 As Object = Nothing


                            'renvoit un dataRow dans le cas Domestique et un datatable dans le cas Europeen
                            If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                                ' SEPARecupererBIC returns either a String, which is used directly
                                ' as the case below, or a DataRow for a found bank. The runtime
                                ' type name decides which one it is.
                                dr2 = SEPARecupererBIC(dg3("DOB_CB"), dg3("DOB_CG"), FormAttenteConversion)
                                If dr2.GetType().FullName = "System.String" Then
                                    strTypeInsti = dr2
                                ElseIf dr2.GetType().FullName = "System.Data.DataRow" Then
                                    strTypeInsti = "Domestique"
                                End If

                            ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then 'EUROPEEN


                                requete = "SELECT BANQUE.*, DOMICILIATION_BENEFICIAIRE.* " & _
                                                " FROM DOMICILIATION_BENEFICIAIRE INNER JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                                                " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = " & IdBenefDome & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " & _
                                                " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = " & dg3("DOB_CODE").ToString & " ;"
                                ' Reads the bank and domiciliation columns of this single DOB_CODE
                                ' from the European source, so that the "Europeen" case can read
                                ' row 0.
                                dt4 = RecupererDonneesBase(requete, _
                                                         ModuleVIREUR.BDD, _
                                                         True)

                                strTypeInsti = "Europeen"

                            End If

                            ' "MonacoDomTom" and an empty type both count the account as
                            ' erroneous, record a message in lstMessages and strDomiciliation, and
                            ' set RepereId to -1 so that the repere step is skipped.
                            Select Case strTypeInsti
                                Case "MonacoDomTom"
                                    'si on passe dans ce cas là c'est que le compte est domicilié à Monaco ou dans les DOM TOM
                                    intComptesErrone = intComptesErrone + 1
                                    lstMessages.Add("Compte non converti car domicilié à Monaco ou dans les DOM/TOM (code banque " & dg3("DOB_CB").ToString & " - code guichet " & dg3("DOB_CG").ToString & ")")
                                    strDomiciliation = strDomiciliation & vbLf & _
                                       "   - Compte non converti car domicilié à Monaco ou dans les DOM/TOM (code banque " & dg3("DOB_CB").ToString & " - code guichet " & dg3("DOB_CG").ToString & ")"
                                    DomiId = dg3("DOB_CODE")
                                    RepereId = -1
                                Case ""
                                    'BIC non trouvé
                                    intComptesErrone = intComptesErrone + 1
                                    lstMessages.Add("Compte non converti car le code banque " & dg3("DOB_CB").ToString & " et le code guichet " & dg3("DOB_CG").ToString & " sont inconnus")
                                    strDomiciliation = strDomiciliation & vbLf & _
                                            "   - Compte non converti car le code banque " & dg3("DOB_CB").ToString & " et le code guichet " & dg3("DOB_CG").ToString & " sont inconnus"
                                    DomiId = dg3("DOB_CODE")
                                    RepereId = -1
                                Case "Domestique"
                                    'récupération des données sous forme de datarow ==> on récupère la banque
                                    Dim dr As DataRow = CType(dr2, DataRow)

                                    ' Whichever BIC column is empty is filled from the other one,
                                    ' and UniqueBicCode takes precedence when both are present.
                                    ' The copy is made before DeCrypter is applied to IbanBicCode
                                    ' below.
                                    If Not TurboDLL.General.IsEmpty(dr("UniqueBicCode"), True) Then
                                        dr("IbanBicCode") = dr("UniqueBicCode")
                                    ElseIf Not TurboDLL.General.IsEmpty(dr("IbanBicCode"), True) Then
                                        dr("UniqueBicCode") = dr("IbanBicCode")
                                    End If

                                    ' The country, name and BIC values of the bank row are passed
                                    ' through DeCrypter before use. The national id is then set to
                                    ' bank code followed by branch code.
                                    dr("IbanCountryCode") = TurboDLL.General.DeCrypter(dr("IbanCountryCode"))
                                    dr("InstitutionName") = TurboDLL.General.DeCrypter(dr("InstitutionName"))
                                    dr("IbanBicCode") = TurboDLL.General.DeCrypter(dr("IbanBicCode"))
                                    dr("UniqueIbanNationalId") = dg3("DOB_CB").ToString & dg3("DOB_CG").ToString

                                    DomiId = dg3("DOB_CODE")
                                    ' The IBAN is rebuilt from the RIB parts with the bank row's
                                    ' country code instead of the FR used above.
                                    dg3("DOB_IBAN") = SEPAConvertirRIB(dg3("DOB_CB").ToString & _
                                                                       dg3("DOB_CG").ToString & _
                                                                       dg3("DOB_COMPTE").ToString & _
                                                                       dg3("DOB_CLERIB").ToString, dr("IbanCountryCode"))
                                    ' SEPAConvDomiciliation returns the repere id for the new
                                    ' domiciliation. -1 aborts the whole run, not just this
                                    ' account.
                                    RepereId = SEPAConvDomiciliation(dg3, dr, IdBenefEuro, strBeneficiaireAConvertirEnEurovirement)
                                    If RepereId = -1 Then
                                        Return False
                                    End If
                                Case "Europeen"
                                    'récupération des données sous forme de datatable ==> On récupère les comptes liés à un BIC
                                    Dim dt5 As New DataTable
                                    ' A one-row table with only country, BIC and name gives
                                    ' SEPAConvDomiciliation a bank DataRow shaped like the one
                                    ' used in the domestic case.
                                    dt5.Columns.Add("IbanCountryCode", GetType(String))
                                    dt5.Columns.Add("IbanBicCode", GetType(String))
                                    dt5.Columns.Add("InstitutionName", GetType(String))
                                    ' Bank country, BIC and name are taken from the joined query
                                    ' above, which is restricted to the domiciliation of dg3.
                                    dt5.Rows.Add(dt4.Rows(0)("BQE_CODEPAYS"), dt4.Rows(0)("BQE_BIC"), dt4.Rows(0)("BQE_NOM"))

                                    DomiId = dg3("DOB_CODE")

                                    RepereId = SEPAConvDomiciliation(dg3, _
                                                                     dt5.Rows(0), _
                                                                     IdBenefEuro, _
                                                                     strBeneficiaireAConvertirEnEurovirement)
                                    ' As in the domestic case, a failed domiciliation conversion
                                    ' ends the run with False.
                                    If RepereId = -1 Then

                                        Return False
                                    End If
                            End Select

                            ' TROISIEME PARTIE : convertir un repere associé à une domiciliation, la/les societé(s)
                            If RepereId >= 0 Then
                                compteur2 = compteur2 + 1

                                ' b. on verifie si une domicile/repere est associe au ID_BENEF pour une societe donnee
                                requete = "SELECT *  FROM REPERE_BENEFICIAIRE  WHERE DOB_CODE = " & DomiId & ";"
                                Dim dt2d4 As New DataTable
                                If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                                    dt2d4 = RecupererDonneesBase(requete, _
                                              ModuleVirement.BDD, _
                                              True)
                                ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                                    dt2d4 = RecupererDonneesBase(requete, _
                                              ModuleVIREUR.BDD, _
                                              True)
                                End If


                                ' A failed repere query returns False without showing an alert,
                                ' unlike the earlier lookups.
                                If dt2d4 Is Nothing Then

                                    Return False
                                End If

                                ' When the domiciliation has no repere, nothing more is done.
                                ' Otherwise all its rows go to SEPAConvReperes with the target
                                ' beneficiary and repere ids, and -1 aborts the run.
                                If dt2d4.Rows.Count <> 0 Then
                                    If SEPAConvReperes(dt2d4, IdBenefEuro, RepereId, strBeneficiaireAConvertirEnEurovirement) = -1 Then
                                        Return False
                                    End If
                                End If
                            End If
                        End If

                        If compteur = dt4.Rows.Count - 1 AndAlso compteur2 = 0 Then

                        End If

                    Next

                Next

            Catch ex As Exception
                ' Any exception while handling this beneficiary's companies, domiciliations or
                ' reperes is logged with the beneficiary code in lstMessages and strBeneficiaire.
                ' The outer loop then continues with the next beneficiary.
                lstMessages.Add("ERREUR lors de l'ajout du bénéf. " & dg1("BENEF_CODE").ToString & " à la société : " & ex.Message)
                strBeneficiaire = strBeneficiaire & vbLf & "Le bénéf. n'a pas été converti" & dg1("BENEF_CODE").ToString
            End Try
        Next


        ' Reached only when no step returned False, including when dt1 had no rows.
        Return True

    End Function


#End Region

End Module
