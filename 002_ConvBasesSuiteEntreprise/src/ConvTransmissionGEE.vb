' Copies the TRANSMISSION database from its old structure, read through the "GEE_TRANS1" base,
' into the new structure in "GEE_TRANS2", one table at a time. ConvertirTransmissionGEE calls the
' private Ajouter functions in the order SERVEUR, OPERATION, SCENARIO, SCE_OPE, RELANCE. Each
' function loads every source row into the shared objTableRecupDonnees and builds INSERT
' statements from values returned by General.RecupererDonneesLigne. It then runs them one by one
' or passes them as one array to General.ExecuterTransaction. The order matters because later
' tables are linked by IDs that earlier steps wrote to the new base and that are read back by
' name, and a False from any Ajouter function stops the whole conversion.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Module ConvTransmissionGEE

    ''' <summary>
    ''' Source rows of the table being converted. Every Ajouter function shares this field, and each
    ''' sets it to Nothing and refills it before use, so its content belongs only to the step
    ''' currently running.
    ''' </summary>
    Private objTableRecupDonnees As New DataTable
    ''' <summary>
    ''' Result of the ID lookups in the new base (ID_SERVEUR or ID_OPERATION) made by
    ''' AjouterOperation and AjouterSceOperation. Each lookup overwrites it, so Rows(0) always
    ''' refers to the last query run.
    ''' </summary>
    Private objTableMajDonnees As New DataTable

    ''' <summary>
    ''' Copies each SERVEUR row into the new SERVEUR table and its ETEBAC settings into SERV_ETEBAC.
    ''' The rows are handled one at a time because each SERV_ETEBAC row needs the ID_SERVEUR that
    ''' the new base holds for the server just inserted. Returns False on the first failed insert or
    ''' lookup, and True otherwise, including when the source table is empty.
    ''' </summary>
    Private Function AjouterServeur() As Boolean

        Dim strRequeteRecupDonnees As String
        Dim strRequeteMajDonnees As String
        Dim objTableMajStructure As New DataTable
        Dim strMessageErreur As String

        'Requete permettant de récupérer les informations de l'ancienne structure.
        strRequeteRecupDonnees = "SELECT * FROM SERVEUR ORDER BY NOM_SERVEUR;"

        objTableRecupDonnees = Nothing

        ' A Nothing result counts as a failure of the read itself. An empty table is not an error
        ' and simply skips the loop.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecupDonnees, "GEE_TRANS1")

        'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
        If objTableRecupDonnees Is Nothing Then Return False

        strRequeteMajDonnees = Nothing

        objTableMajStructure = New DataTable

        If objTableRecupDonnees.Rows.Count <> 0 Then

            Dim intCompteurLigne As Integer

            ' For each source row, the loop inserts SERVEUR with TYPE_SERVEUR forced to 'ETEBAC3',
            ' reads back its ID by NOM_SERVEUR, inserts the SERV_ETEBAC row and then updates the
            ' converted count. Values from RecupererDonneesLigne go into the SQL as returned, with
            ' no quotes added here, while 'ETEBAC3' and the ID read back are quoted explicitly.
            For intCompteurLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete permettant d'ajouter les enregistrements dans la nouvelle base.
                strRequeteMajDonnees = "INSERT INTO SERVEUR ( NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SERVEUR") & ", " & "'ETEBAC3'" & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "CODE_BANQUE") & " " & ");"

                ' Any result other than 1 from ExecuterRequete ends the step with False, and this
                ' function shows no message for it.
                If General.ExecuterRequete(strRequeteMajDonnees, "GEE_TRANS2", True) <> 1 Then Return False

                'Requete permettant de récupérer l'ID pour la table SERV_ETEBAC.
                strRequeteMajDonnees = "SELECT ID_SERVEUR FROM SERVEUR WHERE NOM_SERVEUR = " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SERVEUR") & ";"

                objTableMajStructure = Nothing
                ' The lookup runs against the new base by NOM_SERVEUR and only Rows(0) is used, so
                ' the code relies on the name identifying a single server there.
                objTableMajStructure = General.RecupererDonneesBase(strRequeteMajDonnees, "GEE_TRANS2")

                'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
                If objTableMajStructure Is Nothing OrElse objTableMajStructure.Rows.Count = 0 Then

                    ' The failing query text is appended to the message so the user can see which
                    ' server name had no match in the new base.
                    strMessageErreur = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Erreur : Impossible de récupérer l'ID serveur associé à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Requête : " & strRequeteMajDonnees

                    ' The message box uses the look and feel from LanceurConversion and is shown
                    ' before the function returns False.
                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageErreur, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
                    Return False

                End If

                'Requete permettant d'ajouter les enregistrements dans la table SERV_ETEBAC.
                strRequeteMajDonnees = "INSERT INTO SERV_ETEBAC ( ID_SERVEUR, NO_TRANSPAC, DATA_COMPL, ID_CLIENT, ID_PWD, ID_COMPL, POS_CLIENT, POS_PWD, POS_COMPL, LONG_CLIENT, LONG_PWD, LONG_COMPL) VALUES ( '" & objTableMajStructure.Rows(0).Item("ID_SERVEUR") & "', " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NO_TRANSPAC") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "DATA_COMPL") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "ID_CLIENT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "ID_PWD") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "ID_COMPL") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "POS_CLIENT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "POS_PWD") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "POS_COMPL") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "LONG_CLIENT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "LONG_PWD") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "LONG_COMPL") & " " & ");"

                ' The SERV_ETEBAC insert follows the same rule: anything other than 1 aborts the
                ' step.
                If General.ExecuterRequete(strRequeteMajDonnees, "GEE_TRANS2", True) <> 1 Then Return False

                ' intCompteurLigne is zero-based, so adding 1 gives the number of rows converted
                ' so far. After the row at index 2, txtSERVEUR2 shows 3.
                General.frmFormConversionGEE.MajNombreEnregistrements(General.frmFormConversionGEE.txtSERVEUR2, intCompteurLigne + 1)

            Next intCompteurLigne

        End If

        ' Also reached when the source table has no rows, in which case nothing was written.
        Return True

    End Function

    '---------------------------------------------------------------------------------------
    ' Fonction    :       AJouterOperation
    ' Description :       Fonction permettant l'ajout des informations des opérations dans
    '                    la nouvelle structure.
    ' Retour      :       Vrai si l'ajout s'est déroulé avec succès, faux dans le cas contraire.
    '
    ' Remarque    :       -
    '---------------------------------------------------------------------------------------
    ' Historique  :       -
    '   25/09/2008        Création
    '
    '---------------------------------------------------------------------------------------
    Private Function AjouterOperation() As Boolean

        ' Copies OPERATION rows into the new OPERATION table and into OPE_ETEBAC, replacing each
        ' row's server name with the ID_SERVEUR found in the new SERVEUR table, so AjouterServeur
        ' must run first. After the loop, two UPDATE statements move NOM_FICHIER paths from the
        ' old remises and AFB directories to the new ones.
        Dim strRequeteRecupDonnees As String
        Dim strRequeteMajDonnees As String
        Dim objTableMajStructure As New DataTable
        Dim strMessageErreur As String
        Dim intIdServeurResultat As Integer
        Dim intIdOperationResultat As Integer
        Dim intIdScenarioResultat As Integer
        Dim longueurFicRemise As Integer

        'Requete permettant de récupérer les informations de l'ancienne structure.
        strRequeteRecupDonnees = "SELECT * FROM OPERATION ORDER BY NOM_SERVEUR;"

        objTableRecupDonnees = Nothing

        ' Sorting by NOM_SERVEUR groups the operations of each server together, which lets the
        ' loop below reuse one server ID for consecutive rows.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecupDonnees, "GEE_TRANS1")

        'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
        If objTableRecupDonnees Is Nothing Then Return False

        strRequeteMajDonnees = Nothing

        objTableMajStructure = New DataTable

        If objTableRecupDonnees.Rows.Count <> 0 Then

            Dim intCompteurLigne As Integer

            Dim strTableauTypeServeur() As String

            Dim strTypeServeurEnCours As String
            Dim strNomServeurEnCours As String

            ReDim strTableauTypeServeur(objTableRecupDonnees.Rows.Count - 1)

            intCompteurLigne = 0

            strRequeteMajDonnees = ""
            strTypeServeurEnCours = ""

            ' The server ID is cached in intIdServeurResultat, keyed by strTypeServeurEnCours, and
            ' a lookup happens only when NOM_SERVEUR differs from the previous row's. For rows on
            ' servers A, A, B, two lookups are made and the second row reuses A's ID. The key
            ' starts empty, so the first row is compared against "".
            For intCompteurLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                'Récupérer l'ID serveur .
                If strTypeServeurEnCours <> General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SERVEUR") Then

                    'Requete permettant de récupérer l'ID pour la table OPERATION.
                    strRequeteMajDonnees = "SELECT ID_SERVEUR FROM SERVEUR WHERE NOM_SERVEUR = " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SERVEUR") & ";"

                    objTableMajDonnees = Nothing
                    objTableMajDonnees = General.RecupererDonneesBase(strRequeteMajDonnees, "GEE_TRANS2")

                    'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
                    If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then

                        ' Shown when a server name used by an operation has no match in the new
                        ' SERVEUR table, which happens when AjouterServeur did not write it.
                        strMessageErreur = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Erreur : Impossible de récupérer l'ID serveur associé à une des opérations à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Requête : " & strRequeteMajDonnees

                        XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageErreur, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Return False

                    End If

                    ' The ID is converted to Integer implicitly, which Option Strict Off allows.
                    ' The cached name is updated only after the lookup succeeded.
                    intIdServeurResultat = objTableMajDonnees.Rows(0).Item("ID_SERVEUR")
                    strTypeServeurEnCours = General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SERVEUR")

                End If


                'Requete permettant d'ajouter les enregistrements dans la nouvelle base.
                strRequeteMajDonnees = "INSERT INTO OPERATION (ID_SERVEUR, TYPE_SERVEUR, NOM_OPERATION, PLAGE_HORAIRE, HEURE_DEBUT, HEURE_FIN, SENS_TRANSFERT, SEQUENCE, NOM_FICHIER ) VALUES ( '" & CStr(intIdServeurResultat) & "', " & "'ETEBAC3" & "', " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_OPERATION") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "PLAGE_HORAIRE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "HEURE_DEBUT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "HEURE_FIN") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "SENS_TRANSFERT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "SéQUENCE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_FICHIER") & " " & ");"

                ' The OPERATION insert must report exactly 1. The server ID is written as a quoted
                ' literal, TYPE_SERVEUR is always 'ETEBAC3', and the source column is read as
                ' SéQUENCE while the target column is SEQUENCE.
                If General.ExecuterRequete(strRequeteMajDonnees, "GEE_TRANS2", True) <> 1 Then Return False

                ' The new operation's ID is found by NOM_OPERATION and NOM_FICHIER together, and
                ' Rows(0) is taken, so that pair is expected to single out the row just inserted.
                strRequeteMajDonnees = "SELECT ID_OPERATION FROM OPERATION WHERE NOM_OPERATION = " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_OPERATION") & " AND NOM_FICHIER = " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_FICHIER") & ";"

                objTableMajDonnees = Nothing
                objTableMajDonnees = General.RecupererDonneesBase(strRequeteMajDonnees, "GEE_TRANS2")

                'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then

                    ' The message includes the ID_OPERATION query that returned nothing, before
                    ' the function returns False.
                    strMessageErreur = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Erreur : Impossible de récupérer l'ID opération associé à une des opérations à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Requête : " & strRequeteMajDonnees

                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageErreur, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Return False

                End If

                'Requete permettant d'ajouter les enregistrements dans la table OPE_ETEBAC.
                strRequeteMajDonnees = "INSERT INTO OPE_ETEBAC ( ID_OPERATION, CARTE_PARAM, TRAME, RANG, TAILLE) VALUES ( '" & objTableMajDonnees.Rows(0).Item("ID_OPERATION") & "', " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "CARTE_PARAM") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "TRAME") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "RANG") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "TAILLE") & " " & ");"

                ' Each OPE_ETEBAC row takes the ID_OPERATION just read, and any result other than
                ' 1 ends the step with False.
                If General.ExecuterRequete(strRequeteMajDonnees, "GEE_TRANS2", True) <> 1 Then Return False

                ' Same counting as in AjouterServeur: index plus one is the number of operations
                ' converted so far.
                General.frmFormConversionGEE.MajNombreEnregistrements(General.frmFormConversionGEE.txtOPERATION2, intCompteurLigne + 1)

            Next intCompteurLigne

        End If

        ' The path rewrite runs after the loop, even when the source table was empty, and covers
        ' every matching row of the new OPERATION table. The old directory's length is used both
        ' to test the prefix with LEFT and to keep the rest of the path with Right. For example,
        ' with an old directory "C:\OLD\" (7 characters) and a new one "d:\new\", NOM_FICHIER
        ' "C:\OLD\F1.TXT" (13 characters) keeps Right(…, 6) = "F1.TXT" and becomes
        ' "D:\NEW\F1.TXT".
        longueurFicRemise = General.gstrRepAncienRemises.Length

        'Mise à jour des champs NOM_FICHIER dans la table OPERATION avec la nouvelle arborescence pour le répertoire remises.

        strRequeteMajDonnees = "UPDATE OPERATION SET NOM_FICHIER = '" & General.gstrRepNouveauRemises.ToUpper.Replace("'", "''") & "' & Right(NOM_FICHIER, Len(NOM_FICHIER) - " & CStr(longueurFicRemise) & ") WHERE LEFT(NOM_FICHIER, " & longueurFicRemise & ") = '" & General.gstrRepAncienRemises.Replace("'", "''") & "' AND SENS_TRANSFERT = 'A';"

        ' Only rows with SENS_TRANSFERT 'A' are rewritten here. Single quotes in both paths are
        ' doubled so they stay inside the SQL literals. The UPDATE's result is not checked, so it
        ' never makes the function return False.
        General.ExecuterRequete(strRequeteMajDonnees, "GEE_TRANS2", True)

        ' Same rewrite for the AFB directory, applied to rows with SENS_TRANSFERT 'R' and again
        ' using the old directory's length for both LEFT and Right.
        longueurFicRemise = General.gstrRepAncienAFB.Length

        'Mise à jour des champs NOM_FICHIER dans la table OPERATION avec la nouvelle arborescence pour le répertoire AFB.

        strRequeteMajDonnees = "UPDATE OPERATION SET NOM_FICHIER = '" & General.gstrRepNouveauAFB.ToUpper.Replace("'", "''") & "' & Right(NOM_FICHIER, Len(NOM_FICHIER) - " & CStr(longueurFicRemise) & ") WHERE LEFT(NOM_FICHIER, " & longueurFicRemise & ") = '" & General.gstrRepAncienAFB.Replace("'", "''") & "' AND SENS_TRANSFERT = 'R';"

        ' This result is ignored as well.
        General.ExecuterRequete(strRequeteMajDonnees, "GEE_TRANS2", True)

        ' Returned once the loop has completed, whatever the two UPDATE statements did.
        Return True

    End Function
    '---------------------------------------------------------------------------------------
    ' Fonction    :       AjouterScenario
    ' Description :       Fonction permettant l'ajout des informations des scénarios dans
    '                    la nouvelle structure.
    ' Retour      :       Vrai si l'ajout s'est déroulé avec succès, faux dans le cas contraire.
    '
    ' Remarque    :       -
    '---------------------------------------------------------------------------------------
    ' Historique  :       -
    '   25/09/2008        Création
    '
    '---------------------------------------------------------------------------------------
    Private Function AjouterScenario() As Boolean

        ' Copies every SCENARIO row into the new SCENARIO table in a single call. All INSERT
        ' statements are first built into strTableauSql, one per source row at the same index,
        ' then passed to ExecuterTransaction with txtSCENARIO2 for progress display. No ID is
        ' looked up here; AjouterSceOperation later finds each new ID_SCENARIO by NOM_SCENARIO.
        Dim strRequeteRecupDonnees As String
        Dim objTableMajStructure As New DataTable
        Dim strMessageErreur As String

        'Requete permettant de récupérer les informations de l'ancienne structure.
        strRequeteRecupDonnees = "SELECT * FROM SCENARIO;"

        objTableRecupDonnees = Nothing

        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecupDonnees, "GEE_TRANS1")

        'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
        If objTableRecupDonnees Is Nothing Then Return False

        objTableMajStructure = New DataTable

        If objTableRecupDonnees.Rows.Count <> 0 Then

            Dim strTableauSql() As String
            Dim intCompteurLigne As Integer

            ' The array holds exactly one statement per source row, so its size matches the count
            ' checked after the transaction.
            ReDim strTableauSql(objTableRecupDonnees.Rows.Count - 1)

            For intCompteurLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete permettant d'ajouter les enregistrements dans la nouvelle base.
                strTableauSql(intCompteurLigne) = "INSERT INTO SCENARIO ( NOM_SCENARIO, PROGRAM, HEURE_LANCE, DATE_LAST_LANCE ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SCENARIO") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "PROGRAM") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "HEURE_LANCE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "DATE_LAST_LANCE") & " " & ");"

            Next intCompteurLigne

            ' The step succeeds only if ExecuterTransaction returns exactly the number of source
            ' rows. With 12 scenarios, any value other than 12 gives False.
            If General.ExecuterTransaction(strTableauSql, "GEE_TRANS2", General.frmFormConversionGEE.txtSCENARIO2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' When the source table is empty, no transaction is run and the step still succeeds.
        Return True

    End Function

    '---------------------------------------------------------------------------------------
    ' Fonction    :       AjouterSceOperation
    ' Description :       Fonction permettant l'ajout des liens entre scénarios et opérations
    '                    dans la nouvelle structure.
    ' Retour      :       Vrai si l'ajout s'est déroulé avec succès, faux dans le cas contraire.
    '
    ' Remarque    :       -
    '---------------------------------------------------------------------------------------
    ' Historique  :       -
    '   25/09/2008        Création
    '
    '---------------------------------------------------------------------------------------
    Private Function AjouterSceOperation() As Boolean

        ' Rebuilds the scenario–operation links of SCE_OPE with IDs from the new base. For each
        ' source row it finds the scenario ID by NOM_SCENARIO, the server ID by NOM_SERVEUR, and
        ' the operation ID by NOM_OPERATION within that server, so AjouterServeur,
        ' AjouterOperation and AjouterScenario must run first. The inserts are collected and run
        ' in one transaction at the end, so nothing is written if any lookup fails.
        Dim strRequeteRecupDonnees As String
        Dim strRequeteMajDonnees As String
        Dim objTableMajStructure As New DataTable
        Dim strMessageErreur As String
        Dim intIdServeurResultat As Integer
        Dim intIdOperationResultat As Integer
        Dim intIdScenarioResultat As Integer
        Dim objTableIdServeur As New DataTable
        Dim objTableIdScenario As New DataTable

        'Requete permettant de récupérer les informations de l'ancienne structure.
        strRequeteRecupDonnees = "SELECT * FROM SCE_OPE ORDER BY NOM_SCENARIO;"

        objTableRecupDonnees = Nothing

        ' Ordering by NOM_SCENARIO keeps each scenario's links together, so its ID is looked up
        ' once per group.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecupDonnees, "GEE_TRANS1")

        'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count <> 0 Then

            Dim strTableauSql() As String
            Dim intCompteurLigne As Integer
            Dim nomScenarioEnCours As String

            ReDim strTableauSql(objTableRecupDonnees.Rows.Count - 1)

            strRequeteMajDonnees = ""

            objTableIdScenario = New DataTable
            objTableIdServeur = New DataTable

            nomScenarioEnCours = ""

            ' The scenario lookup is skipped when NOM_SCENARIO equals the previous row's, and
            ' objTableIdScenario is reused. For scenarios S1, S1, S2, this gives two scenario
            ' lookups but three server lookups and three operation lookups.
            For intCompteurLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                'Récupérer l'ID scenario.
                If nomScenarioEnCours <> General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SCENARIO") Then

                    'Requete permettant de récupérer l'ID pour la table SCE_OPE.
                    strRequeteMajDonnees = "SELECT ID_SCENARIO FROM SCENARIO WHERE NOM_SCENARIO = " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SCENARIO") & ";"
                    objTableIdScenario = Nothing
                    objTableIdScenario = General.RecupererDonneesBase(strRequeteMajDonnees, "GEE_TRANS2")

                End If

                'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
                If objTableIdScenario Is Nothing OrElse objTableIdScenario.Rows.Count = 0 Then

                    ' Reached when the scenario name has no match in the new SCENARIO table. The
                    ' message shows the scenario query that was just run.
                    strMessageErreur = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Erreur : Impossible de récupérer l'ID associé à un des scénarios à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Requête : " & strRequeteMajDonnees

                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageErreur, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Return False

                End If

                'Récupérer l'ID serveur.
                'Requete permettant de récupérer l'ID pour la table SCE_OPE.
                strRequeteMajDonnees = "SELECT ID_SERVEUR FROM SERVEUR WHERE NOM_SERVEUR = " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SERVEUR") & ";"
                ' Unlike the scenario ID, the server ID is not cached and is looked up again on
                ' every row.
                objTableIdServeur = Nothing
                objTableIdServeur = General.RecupererDonneesBase(strRequeteMajDonnees, "GEE_TRANS2")

                'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
                If objTableIdServeur Is Nothing OrElse objTableIdServeur.Rows.Count = 0 Then

                    strMessageErreur = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Erreur : Impossible de récupérer l'ID serveur associé à un des opérations à convertir dans les scénarios." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Requête : " & strRequeteMajDonnees

                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageErreur, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Return False

                End If

                ' Implicit conversion to Integer, allowed by Option Strict Off.
                intIdServeurResultat = objTableIdServeur.Rows(0).Item("ID_SERVEUR")


                ' The operation is matched by both name and server ID, so operations with the same
                ' name on different servers are told apart. If several rows still match, Rows(0)
                ' is used.
                strRequeteMajDonnees = "SELECT ID_OPERATION FROM OPERATION WHERE NOM_OPERATION = " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_OPERATION") & " AND ID_SERVEUR = " & intIdServeurResultat & ";"

                objTableMajDonnees = Nothing
                objTableMajDonnees = General.RecupererDonneesBase(strRequeteMajDonnees, "GEE_TRANS2")

                'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then

                    strMessageErreur = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Erreur : Impossible de récupérer l'ID opération associé à un des scénarios à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Requête : " & strRequeteMajDonnees

                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageErreur, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Return False

                End If

                intIdOperationResultat = objTableMajDonnees.Rows(0).Item("ID_OPERATION")
                intIdScenarioResultat = objTableIdScenario.Rows(0).Item("ID_SCENARIO")
                ' The scenario name is cached only after all three lookups succeeded. ID_SCE_OPE
                ' is copied from the source ID column, while the operation and scenario IDs are
                ' inserted as quoted literals.
                nomScenarioEnCours = General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SCENARIO")

                'Requete permettant d'ajouter les enregistrements dans la nouvelle base.
                strTableauSql(intCompteurLigne) = "INSERT INTO SCE_OPE ( ID_SCE_OPE, ID_OPERATION, ID_SCENARIO ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "ID") & ", " & "'" & intIdOperationResultat & "', " & "'" & intIdScenarioResultat & "' " & ");"

            Next intCompteurLigne

            ' As for SCENARIO, the transaction must report one success per source row, and
            ' progress is shown in txtSCE_OPE2.
            If General.ExecuterTransaction(strTableauSql, "GEE_TRANS2", General.frmFormConversionGEE.txtSCE_OPE2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Copies RELANCE rows as they are, in one transaction, with COMPTEUR becoming ID_RELANCE.
    ''' Server, operation and scenario are kept as names rather than turned into IDs, so this step
    ''' makes no lookup in the new base.
    ''' </summary>
    Private Function AjouterRelance() As Boolean

        Dim strRequeteRecupDonnees As String
        Dim objTableMajStructure As New DataTable
        Dim strMessageErreur As String

        'Requete permettant de récupérer les informations de l'ancienne structure.
        strRequeteRecupDonnees = "SELECT * FROM RELANCE ORDER BY COMPTEUR;"

        objTableRecupDonnees = Nothing

        ' Ordering by COMPTEUR makes strTableauSql follow the counter order.
        objTableRecupDonnees = General.RecupererDonneesBase(strRequeteRecupDonnees, "GEE_TRANS1")

        'Aucun enregistrement trouvé ? Erreur lors de la transaction avec la base de données.
        If objTableRecupDonnees Is Nothing Then Return False

        objTableMajStructure = New DataTable

        If objTableRecupDonnees.Rows.Count <> 0 Then

            Dim strTableauSql() As String
            Dim intCompteurLigne As Integer

            ReDim strTableauSql(objTableRecupDonnees.Rows.Count - 1)

            For intCompteurLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                'Requete permettant d'ajouter les enregistrements dans la nouvelle base.
                strTableauSql(intCompteurLigne) = "INSERT INTO RELANCE ( ID_RELANCE, NOM_SERVEUR, NOM_OPERATION, NOM_SCENARIO, SENS_TRANSFERT, TYPE_ENVOI, TAILLE, NOM_FICHIER, CARTE_PARAM, TRAME, RANG, PLAGE_HORAIRE, HEURE_DEBUT, HEURE_FIN, SEQUENCE, OK ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "COMPTEUR") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SERVEUR") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_OPERATION") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_SCENARIO") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "SENS_TRANSFERT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "TYPE_ENVOI") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "TAILLE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "NOM_FICHIER") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "CARTE_PARAM") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "TRAME") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "RANG") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "PLAGE_HORAIRE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "HEURE_DEBUT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "HEURE_FIN") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "SéQUENCE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, intCompteurLigne, "OK") & " " & ");"

            Next intCompteurLigne

            ' Fails unless the transaction's result equals the number of RELANCE rows read.
            If General.ExecuterTransaction(strTableauSql, "GEE_TRANS2", General.frmFormConversionGEE.txtRELANCE2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        Return True

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : ConvertirTransmissionGEE
    ' Description : Procédure permettant la conversion de la base TRANSMISSION.
    '---------------------------------------------------------------------------------------
    Public Function ConvertirTransmissionGEE() As Boolean

        ' Runs the whole TRANSMISSION conversion when General.gstrPresenceBasesIniGEE(1) marks the
        ' base as present, and otherwise only reports it as not converted. Each step shows its
        ' title, the source row count (the …1 box) and a converted count reset to 0 (the …2 box),
        ' then calls its Ajouter function. On a False, MajResultatModule receives (True, False)
        ' and the function returns False at once, leaving the later tables unconverted.
        Dim strRequeteSql As String
        Dim intCompteur As Integer

        ' CBool converts the stored flag text. A value it cannot convert raises an exception
        ' instead of taking the Else branch.
        If CBool(General.gstrPresenceBasesIniGEE(1)) Then


            intCompteur = 0

            'Ajout des informations de l'ancienne structure dans la nouvelle structure.

            General.frmFormConversionGEE.MajProgressBar("Conversion de la base TRANSMISSION...", -1)
            General.frmFormConversionGEE.MajProgressBar("Conversion de la base TRANSMISSION : SERVEUR", -1)
            ' Fills txtSERVEUR1 from the SERVEUR table of the old base. The next call sets
            ' txtSERVEUR2 to 0, and AjouterServeur then raises it row by row.
            General.frmFormConversionGEE.MajNombreEnregistrements("SERVEUR", "GEE_TRANS1", General.frmFormConversionGEE.txtSERVEUR1)
            General.frmFormConversionGEE.MajNombreEnregistrements(General.frmFormConversionGEE.txtSERVEUR2, 0)

            If Not AjouterServeur() Then

                General.frmFormConversionGEE.MajResultatModule("GEE_TRANS1", True, False)
                Return False

            End If

            General.frmFormConversionGEE.MajProgressBar("Conversion de la base TRANSMISSION : OPERATION", -1)
            General.frmFormConversionGEE.MajNombreEnregistrements("OPERATION", "GEE_TRANS1", General.frmFormConversionGEE.txtOPERATION1)
            General.frmFormConversionGEE.MajNombreEnregistrements(General.frmFormConversionGEE.txtOPERATION2, 0)

            ' Must follow AjouterServeur, since every operation looks up its server in the new
            ' SERVEUR table.
            If Not AjouterOperation() Then

                General.frmFormConversionGEE.MajResultatModule("GEE_TRANS1", True, False)
                Return False

            End If

            'Suppression du scénario SCE_TEMP s'il existe
            strRequeteSql = "DELETE * FROM SCENARIO WHERE NOM_SCENARIO = 'SCE_TEMP';"
            ' SCE_TEMP is deleted from the old base before SCENARIO is counted and read, so it is
            ' neither counted nor copied. The result of the DELETE is not checked and never stops
            ' the conversion.
            General.ExecuterRequete(strRequeteSql, "GEE_TRANS1", True)

            General.frmFormConversionGEE.MajProgressBar("Conversion de la base TRANSMISSION : SCENARIO", -1)
            General.frmFormConversionGEE.MajNombreEnregistrements("SCENARIO", "GEE_TRANS1", General.frmFormConversionGEE.txtSCENARIO1)
            General.frmFormConversionGEE.MajNombreEnregistrements(General.frmFormConversionGEE.txtSCENARIO2, 0)

            If Not AjouterScenario() Then

                General.frmFormConversionGEE.MajResultatModule("GEE_TRANS1", True, False)
                Return False

            End If

            General.frmFormConversionGEE.MajProgressBar("Conversion de la base TRANSMISSION : SCENARIO_OPERATION", -1)
            General.frmFormConversionGEE.MajNombreEnregistrements("SCE_OPE", "GEE_TRANS1", General.frmFormConversionGEE.txtSCE_OPE1)
            General.frmFormConversionGEE.MajNombreEnregistrements(General.frmFormConversionGEE.txtSCE_OPE2, 0)

            ' Runs after SCENARIO and OPERATION, whose new IDs it looks up by name.
            If Not AjouterSceOperation() Then

                General.frmFormConversionGEE.MajResultatModule("GEE_TRANS1", True, False)
                Return False

            End If

            General.frmFormConversionGEE.MajProgressBar("Conversion de la base TRANSMISSION : RELANCE", -1)
            General.frmFormConversionGEE.MajNombreEnregistrements("RELANCE", "GEE_TRANS1", General.frmFormConversionGEE.txtRELANCE1)
            General.frmFormConversionGEE.MajNombreEnregistrements(General.frmFormConversionGEE.txtRELANCE2, 0)

            ' Last step. It needs no ID from the earlier ones, but it is reached only if they all
            ' succeeded.
            If Not AjouterRelance() Then

                General.frmFormConversionGEE.MajResultatModule("GEE_TRANS1", True, False)
                Return False

            End If

            ' All five steps succeeded, so the module is reported with (True, True).
            General.frmFormConversionGEE.MajResultatModule("GEE_TRANS1", True, True)

        Else

            ' Base absent: the progress bar gets 5 and the module is reported with (False, False).
            General.frmFormConversionGEE.MajProgressBar("Conversion de la base TRANSMISSION...", 5)
            General.frmFormConversionGEE.MajResultatModule("GEE_TRANS1", False, False)

        End If

        ' Returned both after a full conversion and when the base is absent, so a missing base
        ' does not count as a failure for the caller.
        Return True

    End Function

End Module
