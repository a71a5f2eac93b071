''' <summary>
''' Copies the société data, in three steps, from the source read under key GEE_SOC1 to the target
''' written under GEE_SOC2, showing progress and counts on frmFormConversionGEE. ConvertirSocieteGEE
''' runs AjouterSociete, then AjouterCompte, then AjouterApplication, and stops at the first that
''' returns False. Sociétés come first, then the domiciliations that carry SOC_CODE, then
''' NO_EMETTEUR rows keyed by DOS_CODE. Each step reads a whole table into the shared
''' objTableRecupDonnees, builds one INSERT per row from the helper's ready SQL literals, and
''' succeeds only when ExecuterTransaction reports as many rows as were read. Some columns are given
''' fixed values, or a default when the currency is empty.
''' </summary>
Module ConvSocieteGEE

    ''' <summary>
    ''' Reset to Nothing and refilled by each step in turn; the steps never run at the same time.
    ''' </summary>
    Dim objTableRecupDonnees As New DataTable

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
    'Conversion des SOCIETES
    Private Function AjouterSociete() As Boolean
        'Variables de récupération
        Dim lngI As Integer

        'String de récupération
        Dim strSQLRecupDonnees As String = "SELECT * FROM SOCIETE;"

        'Obtient les SOCIETES
        objTableRecupDonnees = Nothing
        ' There is no ORDER BY, so the inserts follow whatever order the read returns.
        objTableRecupDonnees = General.RecupererDonneesBase(strSQLRecupDonnees, "GEE_SOC1")
        If objTableRecupDonnees Is Nothing Then Return False

        'Si des enregistrements
        If objTableRecupDonnees.Rows.Count <> 0 Then
            'Initialise le tableau d'insertion 
            Dim strSQLAjoutDonnees(objTableRecupDonnees.Rows.Count - 1) As String

            'Remplit le tableau d'insertion et ajout des enregistrements 
            lngI = 0
            ' One INSERT per source row, at the same index.
            For lngI = 0 To objTableRecupDonnees.Rows.Count - 1
                ' SOC_CODEPAYS is always written as 'FR'; the source value is not read.
                strSQLAjoutDonnees(lngI) = _
                  "INSERT INTO SOCIETE ( " & _
                    "SOC_CODE, SOC_NOM, SOC_AD1, SOC_AD2, SOC_CP, " & _
                    "SOC_VILLE, SOC_CODEPAYS, SOC_SIRET " & _
                    ") VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_NOM") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_AD1") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_AD2") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_CP") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_VILLE") & ", " & _
                    "'FR', " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_SIRET") & " " & _
                    ");"
            Next

            'Exécute la requête
            If General.ExecuterTransaction(strSQLAjoutDonnees, "GEE_SOC2", General.frmFormConversionGEE.txtSOCIETE2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' An empty SOCIETE table means success with no transaction; otherwise the counts must
        ' match.
        Return True

    End Function

    ''' <summary>
    ''' Copies bank domiciliations. It defaults the currency when it is empty and sets DOS_TYPE,
    ''' DOS_STRUCT_REMISE, DOS_GEN_SOLDE and DOS_SUPPRIMER to fixed values for every row.
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        'Variables de récupération
        Dim lngI As Integer

        'String de récupération
        Dim strSQLRecupDonnees As String = "SELECT * " & _
          "FROM DOMICILIATION_SOCIETE;"

        'Obtient les COMPTES
        objTableRecupDonnees = Nothing
        ' A failed read aborts the step before any insert.
        objTableRecupDonnees = General.RecupererDonneesBase(strSQLRecupDonnees, "GEE_SOC1")
        If objTableRecupDonnees Is Nothing Then Return False

        'Si des enregistrements
        If objTableRecupDonnees.Rows.Count <> 0 Then
            'Initialise le tableau d'insertion 
            Dim strSQLAjoutDonnees(objTableRecupDonnees.Rows.Count - 1) As String

            'Remplit le tableau d'insertion et ajout des enregistrements 
            lngI = 0
            For lngI = 0 To objTableRecupDonnees.Rows.Count - 1
                ' The statement is built in three pieces because the currency pair depends on the
                ' row. The last piece closes the VALUES list.
                strSQLAjoutDonnees(lngI) = _
                  "INSERT INTO DOMICILIATION_SOCIETE ( " & _
                 "DOS_CODE, SOC_CODE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_AGENCE, " & _
                 "DOS_INTITULE, DOS_DEVISE, DOS_NBDECIMALE, DOS_BANQUE, DOS_SIEGE, DOS_NUMFAX, " & _
                 "DOS_ACC, DOS_NOMFIC, DOS_TYPE, DOS_STRUCT_REMISE, DOS_GEN_SOLDE, DOS_SOLDE_INI, " & _
                 "DOS_SOLDE_DEVISE_INI, DOS_NUM_PREM_RLV, DOS_NUM_DERN_RLV, DOS_DATE_DERN_RLV, " & _
                 "DOS_SOLDE_DERN_RLV, DOS_SUPPRIMER " & _
                 ") VALUES ( " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_CODE") & ", " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "SOC_CODE") & ", " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_CB") & ", " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_CG") & ", " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_COMPTE") & ", " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_CLERIB") & ", " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_AGENCE") & ", " & _
                 General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_INTITULE") & ", "

                ' Matches when the helper returns the text '' (an empty quoted literal). Then
                ' 'EUR' and '2' replace both DOS_DEVISE and DOS_NBDECIMALE, and the source decimal
                ' count is ignored. For example, devise '' with 3 decimals gives 'EUR', '2', while
                ' 'USD' with 2 is copied as is.
                If General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_DEVISE") = "''" Then
                    strSQLAjoutDonnees(lngI) &= "'EUR', " & "'2', "
                Else
                    strSQLAjoutDonnees(lngI) &= General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_DEVISE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_NBDECIMALE") & ", "
                End If

                ' DOS_TYPE '2', DOS_STRUCT_REMISE 1 and DOS_GEN_SOLDE -1 are the same for every
                ' row. The VB Boolean False is concatenated as the text False for DOS_SUPPRIMER.
                ' The values must stay in the column-list order.
                strSQLAjoutDonnees(lngI) &= General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_BANQUE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_SIEGE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_NUMFAX") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_ACC") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_NOMFIC") & ", " & "'2', " & "1," & "-1, " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_SOLDE_INI") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_SOLDE_DEVISE_INI") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_NUM_PREM_RLV") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_NUM_DERN_RLV") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_DATE_DERN_RLV") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_SOLDE_DERN_RLV") & ", " & False & " " & _
             ");"

            Next

            'Exécute la requête
            If General.ExecuterTransaction(strSQLAjoutDonnees, "GEE_SOC2", General.frmFormConversionGEE.txtDOM_SOCIETE2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' Same rule: empty source is success, and any count mismatch returns False.
        Return True

    End Function

    ''' <summary>
    ''' Copies NO_EMETTEUR rows unchanged: DOS_CODE, APPL_CODE and DOS_EMETTEUR.
    ''' </summary>
    Private Function AjouterApplication() As Boolean
        'Variables de récupération
        Dim lngI As Integer

        'String de récupération
        Dim strSQLRecupDonnees As String = "SELECT * FROM NO_EMETTEUR;"

        'Obtient les APPLICATIONS
        objTableRecupDonnees = Nothing
        ' A failed read stops the step before anything is inserted.
        objTableRecupDonnees = General.RecupererDonneesBase(strSQLRecupDonnees, "GEE_SOC1")
        If objTableRecupDonnees Is Nothing Then Return False

        'Si des enregistrements
        If objTableRecupDonnees.Rows.Count <> 0 Then
            'Initialise le tableau d'insertion 
            Dim strSQLAjoutDonnees(objTableRecupDonnees.Rows.Count - 1) As String

            'Remplit le tableau d'insertion et ajout des enregistrements 
            lngI = 0
            For lngI = 0 To objTableRecupDonnees.Rows.Count - 1
                ' No value is transformed here, unlike the société and domiciliation steps.
                strSQLAjoutDonnees(lngI) = _
                  "INSERT INTO NO_EMETTEUR ( " & _
                    "DOS_CODE, APPL_CODE, DOS_EMETTEUR " & _
                    ") VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "APPL_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_EMETTEUR") & " " & _
                    ");"
            Next

            'Exécute la requête
            If General.ExecuterTransaction(strSQLAjoutDonnees, "GEE_SOC2", General.frmFormConversionGEE.txtNO_EMETTEUR2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' Success when the table is empty or every insert is counted.
        Return True

    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
    'Conversion de la base SOCIETE
    Public Function ConvertirSocieteGEE() As Boolean

        Dim lngTbl As Integer = 0
        ' Unlike the relevé module, there is no presence check, so this conversion always runs.
        frmFormConversionGEE.MajProgressBar("Conversion de la base SOCIETE...", -1)

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        frmFormConversionGEE.MajProgressBar("Conversion de la base SOCIETE : SOCIETE", -1)

        'Maj des compteurs
        frmFormConversionGEE.MajNombreEnregistrements("SOCIETE", "GEE_SOC1", frmFormConversionGEE.txtSOCIETE1)
        ' The target counter starts at 0 before the insert.
        frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtSOCIETE2, 0)

        'Conversion des SOCIETES
        If AjouterSociete() = False Then
            ' Failure is reported with (True, False) under GEE_SOC1.
            frmFormConversionGEE.MajResultatModule("GEE_SOC1", True, False)
            Return False
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        frmFormConversionGEE.MajProgressBar("Conversion de la base SOCIETE : DOMICILIATION_SOCIETE", -1)

        'Maj des compteurs
        frmFormConversionGEE.MajNombreEnregistrements("DOMICILIATION_SOCIETE", "GEE_SOC1", frmFormConversionGEE.txtDOM_SOCIETE1)
        frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtDOM_SOCIETE2, 0)

        'Conversion des compte
        If AjouterCompte() = False Then
            ' Sociétés were already sent in their own transaction; a domiciliation failure does
            ' not undo them.
            frmFormConversionGEE.MajResultatModule("GEE_SOC1", True, False)
            Return False
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        frmFormConversionGEE.MajProgressBar("Conversion de la base SOCIETE : NO_EMETTEUR", -1)

        'Maj des compteurs
        frmFormConversionGEE.MajNombreEnregistrements("NO_EMETTEUR", "GEE_SOC1", frmFormConversionGEE.txtNO_EMETTEUR1)
        frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtNO_EMETTEUR2, 0)

        'Conversion des applications
        If AjouterApplication() = False Then
            ' Earlier steps stay as they are when the NO_EMETTEUR step fails.
            frmFormConversionGEE.MajResultatModule("GEE_SOC1", True, False)
            Return False
        End If

        ' Reached only when all three steps return True.
        frmFormConversionGEE.MajResultatModule("GEE_SOC1", True, True)

        Return True

    End Function

End Module
