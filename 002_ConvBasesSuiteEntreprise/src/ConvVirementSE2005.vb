''' <summary>
''' Copies the six tables of the transfer database, one table at a time, from the source reached
''' through "SE_VIR1" into the target reached through "SE_VIR2". ConvertirVirementSE2005 drives the
''' run: for each table it updates the conversion form's status text and record counters, then calls
''' the matching private Ajouter function, and it stops at the first function that returns False.
''' Each Ajouter function follows the same path: it reads every row with
''' General.RecupererDonneesBase into the shared module field, builds one INSERT statement per row
''' from values returned by General.RecupererDonneesLigne, and passes the whole array to
''' General.ExecuterTransaction. A table succeeds only when the count that call returns equals the
''' number of rows read, and a table with no rows counts as success without touching the target.
''' </summary>
Module ConvVirementSE2005

    ''' <summary>
    ''' Shared by every Ajouter function. Each one sets it to Nothing, refills it with its own
    ''' table's rows and reads it until it returns, so the functions must run one after another and
    ''' never overlap. After a run it still holds the rows of the last table read.
    ''' </summary>
    Private objTableRecupDonnees As New DataTable
    Private objTableMajDonnees As New DataTable

#Region "Conversion Virement"

#Region "Fonctions auxiliaires"

    ''' <summary>
    ''' Copies BENEFICIAIRE. It returns False when the read fails or when the transaction reports a
    ''' count different from the number of rows read. It returns True otherwise, including when the
    ''' source table has no rows.
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean
        'Ajout des enregistrements de la table Beneficiaire

        Dim strRequeteRecup As String
        ' Holds one INSERT text per source row. It is sized only once the row count is known and
        ' is never allocated when the table is empty.
        Dim strTableauRequeteMaj() As String
        Dim intIncrementation As Integer

        ' SELECT * fetches every source column, but only the nine columns named in the INSERT
        ' below reach the target. Any other source column is read and then dropped.
        strRequeteRecup = "SELECT * FROM BENEFICIAIRE;"

        'Récupération des données d'une table
        objTableRecupDonnees = Nothing
        ' The field is cleared just above so that a failed read cannot leave the previous table's
        ' rows in it. The Nothing test below then catches a read that failed.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecup, "SE_VIR1")

        'En cas d'erreur pendant la récupération
        If objTableRecupDonnees Is Nothing Then
            ' No statement has been built or sent yet, so a failed read writes nothing to the
            ' target for this table.
            Return False
        End If

        ' With zero rows, the array, the loop and the transaction are all skipped and the function
        ' falls through to True. An empty source table therefore counts as converted.
        If objTableRecupDonnees.Rows.Count <> 0 Then

            'Création du tableau pour la requête de mise à jour
            ReDim strTableauRequeteMaj(objTableRecupDonnees.Rows.Count - 1)

            'Construction du tableau pour la requête de mise à jour
            For intIncrementation = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete d'insertion
                strTableauRequeteMaj(intIncrementation) = "INSERT INTO BENEFICIAIRE " & _
                                                          "( ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, " & _
                                                          "BENEF_CP, BENEF_VILLE, BENEF_TEL, BENEF_MAIL ) VALUES ( " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "ID_BENEF") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_CODE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_RS") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_AD1") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_AD2") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_CP") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_VILLE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_TEL") & ", "

                ' Values are spliced into the statement exactly as the helper returns them, so its
                ' output must already be a ready SQL literal. A return of two single quotes is
                ' treated as an empty mail and written as NULL rather than as an empty string. For
                ' example, such a row ends with "..., <tel>, NULL );", while any other value ends
                ' with "..., <tel>, <mail> );".
                If General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                 intIncrementation, "BENEF_MAIL") = "''" Then
                    strTableauRequeteMaj(intIncrementation) = _
                    strTableauRequeteMaj(intIncrementation) & "NULL "
                Else
                    ' The first eight values already end in ", ", so this branch supplies only the
                    ' ninth and last value, followed by a space.
                    strTableauRequeteMaj(intIncrementation) = _
                    strTableauRequeteMaj(intIncrementation) & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                  intIncrementation, "BENEF_MAIL") & " "
                End If

                ' The closing parenthesis is added after either branch, so both the NULL case and
                ' the value case end in " );".
                strTableauRequeteMaj(intIncrementation) = strTableauRequeteMaj(intIncrementation) & ");"

            Next


            'Exécution de la transaction SQL
            If General.ExecuterTransaction(strTableauRequeteMaj, "SE_VIR2", _
                                           General.frmFormConversionSE.txtVIR_BENEF2) <> _
                                           objTableRecupDonnees.Rows.Count Then
                ' Any shortfall fails the whole table, for example 7 statements counted for 8 rows
                ' read. The caller then stops the run and does not try the later tables.
                Return False
            End If
        End If
        ' Reached both after a full copy and when the source table was empty.
        Return True
    End Function

    ''' <summary>
    ''' Copies SOCIETE_BENEFICIAIRE, whose rows pair a SOC_CODE with an ID_BENEF. It uses the same
    ''' read, build and transaction steps and the same return rules as AjouterBeneficiaire.
    ''' </summary>
    Private Function AjouterSocieteBeneficiaire() As Boolean
        'Ajout des enregistrements de la table SocieteBeneficiaire

        Dim strRequeteRecup As String
        Dim strTableauRequeteMaj() As String
        Dim intIncrementation As Integer

        ' Only SOC_CODE and ID_BENEF are copied, even though the query fetches every source
        ' column.
        strRequeteRecup = "SELECT * FROM SOCIETE_BENEFICIAIRE;"

        'Récupération des données d'une table
        objTableRecupDonnees = Nothing
        ' This read overwrites whatever the previous table left in the shared field.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecup, "SE_VIR1")

        'En cas d'erreur pendant la récupération
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If

        ' An empty source table skips the transaction and returns True, as it does for the other
        ' tables.
        If objTableRecupDonnees.Rows.Count <> 0 Then

            'Création du tableau pour la requête de mise à jour
            ReDim strTableauRequeteMaj(objTableRecupDonnees.Rows.Count - 1)

            'Construction du tableau pour la requête de mise à jour
            For intIncrementation = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete d'insertion
                strTableauRequeteMaj(intIncrementation) = "INSERT INTO SOCIETE_BENEFICIAIRE " & _
                                                          "( SOC_CODE, ID_BENEF ) VALUES ( " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "SOC_CODE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "ID_BENEF") & " " & ");"

            Next


            'Exécution de la transaction SQL
            If General.ExecuterTransaction(strTableauRequeteMaj, "SE_VIR2", _
                                           General.frmFormConversionSE.txtVIR_SOC_BENEF2) <> _
                                           objTableRecupDonnees.Rows.Count Then
                ' The count rule is the same as for the other tables: the function fails, for
                ' example, when 3 is returned for 4 rows read.
                Return False
            End If
        End If
        ' Reached both after a full copy and when the source table was empty.
        Return True
    End Function

    ''' <summary>
    ''' Copies DOMICILIATION_BENEFICIAIRE. Each row carries DOB_CODE, the ID_BENEF it belongs to,
    ''' and DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB and DOB_AGENCE, all passed through unchanged.
    ''' Unlike the mail columns elsewhere, no value here is turned into NULL, so an empty value goes
    ''' in as whatever literal the helper returns.
    ''' </summary>
    Private Function AjouterDomiciliationBeneficiaire() As Boolean
        'Ajout des enregistrements de la table DomiciliationBeneficiaire

        Dim strRequeteRecup As String
        Dim strTableauRequeteMaj() As String
        Dim intIncrementation As Integer

        ' Names and values in the INSERT below are paired by position. Adding or moving a column
        ' means changing both lists together.
        strRequeteRecup = "SELECT * FROM DOMICILIATION_BENEFICIAIRE;"

        'Récupération des données d'une table
        objTableRecupDonnees = Nothing
        ' This read replaces the previous table's rows in the shared field.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecup, "SE_VIR1")

        'En cas d'erreur pendant la récupération
        If objTableRecupDonnees Is Nothing Then
            ' The function returns before any statement is built, so nothing is written for this
            ' table.
            Return False
        End If

        If objTableRecupDonnees.Rows.Count <> 0 Then

            'Création du tableau pour la requête de mise à jour
            ReDim strTableauRequeteMaj(objTableRecupDonnees.Rows.Count - 1)

            'Construction du tableau pour la requête de mise à jour
            For intIncrementation = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete d'insertion
                strTableauRequeteMaj(intIncrementation) = "INSERT INTO DOMICILIATION_BENEFICIAIRE " & _
                                                          "( DOB_CODE, ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, " & _
                                                          "DOB_CLERIB, DOB_AGENCE ) VALUES ( " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOB_CODE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "ID_BENEF") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOB_CB") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOB_CG") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOB_COMPTE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOB_CLERIB") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOB_AGENCE") & ");"

            Next


            'Exécution de la transaction SQL
            If General.ExecuterTransaction(strTableauRequeteMaj, "SE_VIR2", _
                                           General.frmFormConversionSE.txtVIR_DOM_BENEF2) <> _
                                           objTableRecupDonnees.Rows.Count Then
                ' The text box passed to the transaction is this table's target-side box,
                ' txtVIR_DOM_BENEF2. The caller set it to 0 just before this call.
                Return False
            End If
        End If
        ' An empty source table also ends here with True.
        Return True
    End Function

    ''' <summary>
    ''' Copies REMISE_VIREMENT, with fifteen columns from REV_NUM through REV_REFERENCE in the order
    ''' listed in the INSERT. Each value lands in the column at the same position in that list, so
    ''' the two lists must stay in step.
    ''' </summary>
    Private Function AjouterRemiseVirement() As Boolean
        'Ajout des enregistrements de la table RemiseVirement

        Dim strRequeteRecup As String
        Dim strTableauRequeteMaj() As String
        Dim intIncrementation As Integer

        ' Every source column is fetched, but only the fifteen named below are written.
        strRequeteRecup = "SELECT * FROM REMISE_VIREMENT;"

        'Récupération des données d'une table
        objTableRecupDonnees = Nothing
        ' The date columns REV_CREATION and REV_DATE go through the same helper as the text and
        ' code columns. Whatever literal form it gives them is what the target receives.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecup, "SE_VIR1")

        'En cas d'erreur pendant la récupération
        If objTableRecupDonnees Is Nothing Then
            ' A failed read stops this table before anything is sent to the target.
            Return False
        End If

        ' With no rows, no statement is built and the function returns True.
        If objTableRecupDonnees.Rows.Count <> 0 Then

            'Création du tableau pour la requête de mise à jour
            ReDim strTableauRequeteMaj(objTableRecupDonnees.Rows.Count - 1)

            'Construction du tableau pour la requête de mise à jour
            For intIncrementation = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete d'insertion
                strTableauRequeteMaj(intIncrementation) = "INSERT INTO REMISE_VIREMENT " & _
                                                          "( REV_NUM, TYV_CODE, DOS_CODE, REV_CREATION, REV_DATE, " & _
                                                          "REV_CB, REV_CG, REV_COMPTE, REV_CLERIB, REV_AGENCE, " & _
                                                          "REV_BANQUE, REV_SIEGE, REV_IBAN1, REV_IBAN2, " & _
                                                          "REV_REFERENCE ) VALUES ( " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_NUM") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "TYV_CODE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOS_CODE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_CREATION") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_DATE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_CB") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_CG") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_COMPTE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_CLERIB") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_AGENCE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_BANQUE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_SIEGE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_IBAN1") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_IBAN2") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "REV_REFERENCE") & " " & ");"

            Next


            'Exécution de la transaction SQL
            If General.ExecuterTransaction(strTableauRequeteMaj, "SE_VIR2", _
                                           General.frmFormConversionSE.txtVIR_REMISE_VIREMENT2) <> _
                                           objTableRecupDonnees.Rows.Count Then
                ' The function fails unless every row read is reported back by the transaction.
                Return False
            End If
        End If
        ' Reached both after a full copy and when the source table was empty.
        Return True
    End Function

    ''' <summary>
    ''' Copies VIREMENT, the widest table here with 24 columns. Each row carries SOC_CODE, REV_NUM,
    ''' DOB_CODE and ID_BENEF, which are columns of tables copied earlier in the run.
    ''' </summary>
    Private Function AjouterVirement() As Boolean
        'Ajout des enregistrements de la table Virement

        Dim strRequeteRecup As String
        Dim strTableauRequeteMaj() As String
        Dim intIncrementation As Integer

        ' All source columns are fetched, and the INSERT below chooses the 24 that are copied.
        strRequeteRecup = "SELECT * FROM VIREMENT;"

        'Récupération des données d'une table
        objTableRecupDonnees = Nothing
        ' This read overwrites the REMISE_VIREMENT rows still held in the shared field.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecup, "SE_VIR1")

        'En cas d'erreur pendant la récupération
        If objTableRecupDonnees Is Nothing Then
            ' A failed read returns before any statement is built.
            Return False
        End If

        ' An empty VIREMENT table is skipped and counts as success.
        If objTableRecupDonnees.Rows.Count <> 0 Then

            'Création du tableau pour la requête de mise à jour
            ReDim strTableauRequeteMaj(objTableRecupDonnees.Rows.Count - 1)

            'Construction du tableau pour la requête de mise à jour
            For intIncrementation = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete d'insertion
                strTableauRequeteMaj(intIncrementation) = "INSERT INTO VIREMENT " & _
                                                          "( VIR_NUM, SOC_CODE, REV_NUM, DOB_CODE, BENEF_CODE, " & _
                                                          "ID_BENEF, VIR_MONTANT, VIR_MONNAIE, VIR_LIBELLE, VIR_REF, " & _
                                                          "VIR_EXECUTION, VIR_RS, VIR_AD1, VIR_AD2, VIR_CP, " & _
                                                          "VIR_VILLE, VIR_TEL, VIR_CB, VIR_CG, VIR_COMPTE, " & _
                                                          "VIR_CLERIB, VIR_AGENCE, VIR_REPERE, VIR_MAIL ) VALUES ( " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_NUM") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "SOC_CODE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "REV_NUM") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "DOB_CODE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "BENEF_CODE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "ID_BENEF") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_MONTANT") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_MONNAIE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_LIBELLE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_REF") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_EXECUTION") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_RS") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_AD1") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_AD2") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_CP") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_VILLE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_TEL") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_CB") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_CG") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_COMPTE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_CLERIB") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_AGENCE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "VIR_REPERE") & ", "

                ' The same empty-mail rule as in BENEFICIAIRE applies: a VIR_MAIL returned as two
                ' single quotes becomes NULL. The first 23 values already end in ", ", so this
                ' branch supplies only the last one.
                If General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                 intIncrementation, "VIR_MAIL") = "''" Then
                    strTableauRequeteMaj(intIncrementation) = _
                    strTableauRequeteMaj(intIncrementation) & "NULL "
                Else
                    ' Any other mail literal is appended as returned, followed by a space before
                    ' the closing parenthesis.
                    strTableauRequeteMaj(intIncrementation) = _
                    strTableauRequeteMaj(intIncrementation) & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                  intIncrementation, "VIR_MAIL") & " "
                End If


                ' This closes every statement in the same way, whichever branch ran above.
                strTableauRequeteMaj(intIncrementation) = strTableauRequeteMaj(intIncrementation) & ");"
            Next


            'Exécution de la transaction SQL
            If General.ExecuterTransaction(strTableauRequeteMaj, "SE_VIR2", _
                                           General.frmFormConversionSE.txtVIR_VIREMENT2) <> _
                                           objTableRecupDonnees.Rows.Count Then
                ' The counts must match exactly. For example, 100 rows read with 99 counted fails
                ' the table and stops the run before REPERE_BENEFICIAIRE.
                Return False
            End If
        End If
        ' Reached both after a full copy and when the source table was empty.
        Return True
    End Function

    ''' <summary>
    ''' Copies REPERE_BENEFICIAIRE with seven columns, from ID_BENEF through BENEF_REF. It has no As
    ''' clause, so its declared return type is Object, yet it returns only True or False. The caller
    ''' compares that result with False.
    ''' </summary>
    Private Function AjouterRepereBeneficiaire()
        'Ajout des enregistrements de la table RepereBeneficiaire

        Dim strRequeteRecup As String
        Dim strTableauRequeteMaj() As String
        Dim intIncrementation As Integer

        ' Every source column is fetched, and only the seven listed below are inserted.
        strRequeteRecup = "SELECT * FROM REPERE_BENEFICIAIRE;"

        'Récupération des données d'une table
        objTableRecupDonnees = Nothing
        ' This read overwrites the VIREMENT rows left in the shared field by the previous step.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecup, "SE_VIR1")

        'En cas d'erreur pendant la récupération
        If objTableRecupDonnees Is Nothing Then
            ' A failed read returns before anything is written for this table.
            Return False
        End If

        ' With zero rows, no statement is built and no transaction runs.
        If objTableRecupDonnees.Rows.Count <> 0 Then

            'Création du tableau pour la requête de mise à jour
            ReDim strTableauRequeteMaj(objTableRecupDonnees.Rows.Count - 1)

            'Construction du tableau pour la requête de mise à jour
            For intIncrementation = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete d'insertion
                strTableauRequeteMaj(intIncrementation) = "INSERT INTO REPERE_BENEFICIAIRE " & _
                                                          "( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, " & _
                                                          "BENEF_MONNAIE, BENEF_LIBELLE, BENEF_REF ) VALUES ( " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "ID_BENEF") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "DOB_CODE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                          intIncrementation, "BENEF_REPERE") & ", " & _
                                                          General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "BENEF_MONTANT") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "BENEF_MONNAIE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "BENEF_LIBELLE") & ", " & _
                                                         General.RecupererDonneesLigne(objTableRecupDonnees, _
                                                         intIncrementation, "BENEF_REF") & " " & ");"

            Next


            'Exécution de la transaction SQL
            If General.ExecuterTransaction(strTableauRequeteMaj, "SE_VIR2", _
                                           General.frmFormConversionSE.txtVIR_REPERE_BENEF2) <> _
                                           objTableRecupDonnees.Rows.Count Then
                ' A count that differs from the rows read fails this last table, and the caller
                ' reports the module as failed.
                Return False
            End If
        End If
        ' Reached both after a full copy and when the source table was empty.
        Return True
    End Function

#End Region
#Region "Fonction principale"

    ''' <summary>
    ''' This is the public entry point. When the source transfer base is marked present, it copies
    ''' the six tables in a fixed order and returns False at the first failure. When the base is
    ''' absent, it only reports that to the form and returns True.
    ''' </summary>
    Public Function ConvertirVirementSE2005() As Boolean
        'Conversion des tables du module virement

        If General.objBasesDeDonneesSE.BasesInitiales.BaseVirementInitiale.BasePresente = True Then
            Dim intNombreEnregistrements As Integer = 0

            'Beneficiaire
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT...", -1)
            ' Each step first writes a status text naming its table. The second argument is -1 for
            ' every table in this branch and 6 only in the absent-base branch below.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT : BENEFICIAIRE", -1)

            ' This call updates the source-side counter: it takes the table name and "SE_VIR1"
            ' together with the box ending in 1 for this table.
            General.frmFormConversionSE.MajNombreEnregistrements("BENEFICIAIRE", "SE_VIR1", _
                                                                 General.frmFormConversionSE.txtVIR_BENEF1)
            ' The target-side box, ending in 2, is given 0 before the copy. The same box is then
            ' passed to ExecuterTransaction inside AjouterBeneficiaire.
            General.frmFormConversionSE.MajNombreEnregistrements( _
                                                                 General.frmFormConversionSE.txtVIR_BENEF2, 0)

            ' BENEFICIAIRE is copied first and the tables that carry its ID_BENEF come after it.
            ' DOMICILIATION_BENEFICIAIRE and REMISE_VIREMENT are copied before VIREMENT, whose
            ' rows carry their DOB_CODE and REV_NUM. Keep this sequence when adding a table that
            ' uses these keys.
            If AjouterBeneficiaire() = False Then
                ' The module is reported with True as its second argument and False as its third.
                ' Rows written by earlier steps stay as they are: each table went through its own
                ' ExecuterTransaction call, and nothing here undoes them.
                General.frmFormConversionSE.MajResultatModule("SE_VIR1", True, False)
                Return False
            End If

            'SocieteBeneficiaire
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT : SOCIETE_BENEFICIAIRE", -1)

            ' The source count is taken from SOCIETE_BENEFICIAIRE through "SE_VIR1", as for the
            ' previous table.
            General.frmFormConversionSE.MajNombreEnregistrements("SOCIETE_BENEFICIAIRE", "SE_VIR1", _
                                                                 General.frmFormConversionSE.txtVIR_SOC_BENEF1)
            ' The target box for this table starts at 0 and is the one later passed to the
            ' transaction.
            General.frmFormConversionSE.MajNombreEnregistrements( _
                                                                 General.frmFormConversionSE.txtVIR_SOC_BENEF2, 0)

            ' This step runs only after BENEFICIAIRE succeeded, and a failure here skips all four
            ' remaining tables.
            If AjouterSocieteBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIR1", True, False)
                Return False
            End If

            'DomiciliationBeneficiaire
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT : DOMICILIATION_BENEFICIAIRE", -1)

            ' The source-side count is taken for DOMICILIATION_BENEFICIAIRE.
            General.frmFormConversionSE.MajNombreEnregistrements("DOMICILIATION_BENEFICIAIRE", "SE_VIR1", _
                                                                 General.frmFormConversionSE.txtVIR_DOM_BENEF1)
            ' Its target box is set to 0 before the copy begins.
            General.frmFormConversionSE.MajNombreEnregistrements( _
                                                                 General.frmFormConversionSE.txtVIR_DOM_BENEF2, 0)

            ' Failure here leaves the BENEFICIAIRE and SOCIETE_BENEFICIAIRE rows already written
            ' in the target.
            If AjouterDomiciliationBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIR1", True, False)
                Return False
            End If

            'RemiseVirement
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT : REMISE_VIREMENT", -1)

            ' The source-side count is taken for REMISE_VIREMENT.
            General.frmFormConversionSE.MajNombreEnregistrements("REMISE_VIREMENT", "SE_VIR1", _
                                                                 General.frmFormConversionSE.txtVIR_REMISE_VIREMENT1)
            ' Its target box starts at 0 and is then passed to the transaction inside
            ' AjouterRemiseVirement.
            General.frmFormConversionSE.MajNombreEnregistrements( _
                                                                 General.frmFormConversionSE.txtVIR_REMISE_VIREMENT2, 0)

            ' REMISE_VIREMENT must succeed before VIREMENT, whose rows carry REV_NUM, is
            ' attempted.
            If AjouterRemiseVirement() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIR1", True, False)
                Return False
            End If

            'Virement
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT : VIREMENT", -1)

            ' The source-side count is taken for VIREMENT.
            General.frmFormConversionSE.MajNombreEnregistrements("VIREMENT", "SE_VIR1", _
                                                                 General.frmFormConversionSE.txtVIR_VIREMENT1)
            ' Its target box is set to 0 before AjouterVirement runs.
            General.frmFormConversionSE.MajNombreEnregistrements( _
                                                                 General.frmFormConversionSE.txtVIR_VIREMENT2, 0)

            ' This step is reached only after the four earlier tables all returned True.
            If AjouterVirement() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIR1", True, False)
                Return False
            End If

            'RepereBeneficiaire
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT : REPERE_BENEFICIAIRE", -1)

            ' The source-side count is taken for REPERE_BENEFICIAIRE, the last table.
            General.frmFormConversionSE.MajNombreEnregistrements("REPERE_BENEFICIAIRE", "SE_VIR1", _
                                                                 General.frmFormConversionSE.txtVIR_REPERE_BENEF1)
            ' Its target box is set to 0 before the final copy.
            General.frmFormConversionSE.MajNombreEnregistrements( _
                                                                 General.frmFormConversionSE.txtVIR_REPERE_BENEF2, 0)

            ' Failure in this last step still reports the whole module as failed, even though the
            ' other five tables were copied.
            If AjouterRepereBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIR1", True, False)
                Return False
            End If

            ' Reached only when all six functions returned True, and this is the only call where
            ' the third argument is True.
            General.frmFormConversionSE.MajResultatModule("SE_VIR1", True, True)
        Else
            ' With the source base marked absent, no table is read or written and no counter is
            ' updated.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT...", 6)
            ' Both flags are False, matching a base that was not present to convert.
            General.frmFormConversionSE.MajResultatModule("SE_VIR1", False, False)
        End If


        ' The function returns True both after a full copy and when the base is absent, so the
        ' return value alone does not tell these cases apart. The arguments given to
        ' MajResultatModule are what differ between them.
        Return True
    End Function

#End Region

#End Region

End Module
