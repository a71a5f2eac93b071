''' <summary>
''' Copies relevés, then their écritures, from the source read under key GEE_REL1 into the target
''' written under GEE_REL2, and reports progress and counts on frmFormConversionGEE.
''' ConvertirReleveGEE is the entry point; it calls AjouterReleve and then AjouterEcriture, and
''' stops at the first one that returns False. Each step reads a whole table into the shared
''' objTableRecupDonnees and builds one INSERT string per row. It then sends the whole array to
''' ExecuterTransaction, and the step succeeds only if the reported count equals the number of rows
''' read. Écritures are given a code opération from a sibling écriture when their ECR_05 flag is
''' set.
''' </summary>
Module ConvReleveGEE

    ''' <summary>
    ''' Shared by both steps: each one sets it to Nothing and then refills it, and the steps run one
    ''' after the other, so one step never reads another's rows.
    ''' </summary>
    Dim objTableRecupDonnees As New DataTable
    Dim objTableMajDonnees As New DataTable

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
    'Conversion des RELEVES
    Private Function AjouterReleve() As Boolean
        'Variables de récupération
        Dim lngI As Integer

        'String de récupération
        Dim strSQLRecupDonnees As String = "SELECT * FROM RELEVE ORDER BY REL_NUM;"

        'Obtient les RELEVES
        objTableRecupDonnees = Nothing
        ' Returns Nothing on a failed read, so the step stops before any INSERT is built.
        objTableRecupDonnees = General.RecupererDonneesBase(strSQLRecupDonnees, "GEE_REL1")
        If objTableRecupDonnees Is Nothing Then Return False

        'Si des enregistrements
        If objTableRecupDonnees.Rows.Count <> 0 Then
            'Initialise le tableau d'insertion 
            Dim strSQLAjoutDonnees(objTableRecupDonnees.Rows.Count - 1) As String

            'Remplit le tableau d'insertion et ajout des enregistrements 
            lngI = 0
            ' Insert i is built from source row i, so the array length equals the row count that
            ' the transaction result is checked against.
            For lngI = 0 To objTableRecupDonnees.Rows.Count - 1
                ' Each helper result is spliced straight into the VALUES list, so it must already
                ' be a ready SQL literal. REL_TYPE_RELEVE is set to 0 for every row, whatever the
                ' source holds.
                strSQLAjoutDonnees(lngI) = _
                  "INSERT INTO RELEVE ( " & _
                    "REL_NUM, DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, " & _
                    "REL_DEVISE, REL_TYPE_RELEVE " & _
                    ") VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "REL_NUM") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "REL_DATE_DEBUT") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "REL_SOLDE_DEBUT") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "REL_DATE_FIN") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "REL_SOLDE_FIN") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "REL_DEVISE") & ", " & _
                    0 & _
                    ");"
            Next

            'Exécute la requête
            If General.ExecuterTransaction(strSQLAjoutDonnees, "GEE_REL2", General.frmFormConversionGEE.txtREL2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' Also reached when the source table is empty: no transaction runs and the step counts as
        ' success. With rows, it is reached only if ExecuterTransaction reports exactly as many as
        ' were built.
        Return True

    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
    'Conversion des ECRITURES
    Private Function AjouterEcriture() As Boolean
        'Variables de récupération
        Dim lngI As Integer
        ' Holds the SQL literal written into ECR_CODEOPE. It starts as the row's own value and may
        ' be replaced by a sibling's code.
        Dim strCodeOpe As String

        'Obtient les codes opérations de la table des écritures ayant un numéro de rejet
        Dim strSQLRecupCodeOpe As String = "SELECT " & _
           "ECR_NUM_04, ECR_CODEOPE " & _
           "FROM ECRITURE " & _
           "WHERE " & _
           "ECR_CODEOPE IS NOT NULL and REL_NUM IS NOT NULL;"
        Dim objTableRecupCodeOpe As New DataTable
        ' Lookup table read once, before the loop, and then filtered in memory for each flagged
        ' row. It holds only écritures that have both a code opération and a REL_NUM.
        objTableRecupCodeOpe = General.RecupererDonneesBase(strSQLRecupCodeOpe, "GEE_REL1")
        ' A failed lookup read aborts the step before any écriture is inserted.
        If objTableRecupCodeOpe Is Nothing Then Return False

        'String de récupération
        Dim strSQLRecupDonnees As String = "SELECT * " & _
          "FROM ECRITURE " & _
          "ORDER BY ECR_NUM;"

        'Obtient les ECRITURES
        objTableRecupDonnees = Nothing
        ' Ordered by ECR_NUM, so the inserts are built and sent in that order.
        objTableRecupDonnees = General.RecupererDonneesBase(strSQLRecupDonnees, "GEE_REL1")
        If objTableRecupDonnees Is Nothing Then Return False

        'Si des enregistrements
        If objTableRecupDonnees.Rows.Count <> 0 Then
            'Initialise le tableau d'insertion 
            Dim strSQLAjoutDonnees(objTableRecupDonnees.Rows.Count - 1) As String

            'Remplit le tableau d'insertion et ajout des enregistrements 
            lngI = 0
            For lngI = 0 To objTableRecupDonnees.Rows.Count - 1

                strCodeOpe = General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_CODEOPE")

                ' Only rows whose ECR_05 value compares equal to True look for a sibling's code;
                ' all other rows keep their own.
                If General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_05") = True Then
                    ' The row's ECR_NUM_04, in the form the helper returns it, becomes a DataTable
                    ' filter expression, such as ECR_NUM_04 = 12.
                    Dim filtre As String = "ECR_NUM_04 = " & General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_NUM_04") & ""
                    Dim sort As String = "ECR_NUM_04 ASC"
                    'Utilisation du filtre
                    Dim rowss() As DataRow
                    ' Every match has the same ECR_NUM_04, so sorting on it does not choose among
                    ' them; element 0 is simply the first match returned.
                    rowss = objTableRecupCodeOpe.Select(filtre, sort, DataViewRowState.CurrentRows)
                    If Not rowss Is Nothing Then
                        ' With no match the row keeps its own code. For example, a flagged row
                        ' with ECR_NUM_04 12 and no code, next to a row with ECR_NUM_04 12, code
                        ' AB and a REL_NUM, is inserted with 'AB'.
                        If rowss.Length <> 0 Then
                            ' Rebuilt in the same quoted form as the other values, with
                            ' apostrophes doubled, so a code O'K becomes 'O''K'.
                            strCodeOpe = "'" & rowss(0)("ECR_CODEOPE").ToString().Replace("'", "''") & "'"
                        End If
                    End If
                End If

                ' Column order must match the values below; strCodeOpe replaces the raw
                ' ECR_CODEOPE value.
                strSQLAjoutDonnees(lngI) = _
                  "INSERT INTO ECRITURE ( " & _
                    "ECR_NUM, DOS_CODE, REL_NUM, ECR_05, ECR_NUM_04, ECR_COMPL, ECR_MOTIF_REJET, " & _
                    "ECR_CODEOPE, ECR_PREV, ECR_OPE_INTERNE, ECR_DATEOPE, ECR_DATEVAL, ECR_LIBELLE, " & _
                    "ECR_NUMPIECE, ECR_EXO, ECR_REF, ECR_MONTANT_TRANSMIS, ECR_DEVISE_TRANSMISE, " & _
                    "ECR_DMO, ECR_MONTANT_ORIGINE " & _
                    ") VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_NUM") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "DOS_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "REL_NUM") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_05") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_NUM_04") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_COMPL") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_MOTIF_REJET") & ", " & _
                    strCodeOpe & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_PREV") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_OPE_INTERNE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_DATEOPE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_DATEVAL") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_LIBELLE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_NUMPIECE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_EXO") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_REF") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_MONTANT_TRANSMIS") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_DEVISE_TRANSMISE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_DMO") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngI, "ECR_MONTANT_ORIGINE") & " " & _
                    ");"
            Next

            'Exécute la requête
            If General.ExecuterTransaction(strSQLAjoutDonnees, "GEE_REL2", General.frmFormConversionGEE.txtECRITURE2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' Same success rule as for relevés: an empty source counts as success, and any count
        ' mismatch returns False.
        Return True

    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
    'Conversion de la base RELEVE
    Public Function ConvertirReleveGEE() As Boolean

        ' Runs only when entry 4 of gstrPresenceBasesIniGEE is true; otherwise the module is
        ' reported as skipped.
        If gstrPresenceBasesIniGEE(4) Then

            Dim lngTbl As Integer = 0
            frmFormConversionGEE.MajProgressBar("Conversion de la base RELEVE...", -1)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmFormConversionGEE.MajProgressBar("Conversion de la base RELEVE : RELEVE", -1)

            'Maj des compteurs
            frmFormConversionGEE.MajNombreEnregistrements("RELEVE", "GEE_REL1", frmFormConversionGEE.txtREL1)
            ' The target counter is zeroed before the insert, and is refreshed from GEE_REL2 only
            ' after the relevés succeed.
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtREL2, 0)

            'Conversion des RELEVES
            If AjouterReleve() = False Then
                ' Result flags: (True, False) marks a failed run, (True, True) a completed one,
                ' and (False, False) the skipped branch.
                frmFormConversionGEE.MajResultatModule("GEE_REL1", True, False)
                Return False
            End If

            'Maj des compteurs
            frmFormConversionGEE.MajNombreEnregistrements("RELEVE", "GEE_REL2", frmFormConversionGEE.txtREL2)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmFormConversionGEE.MajProgressBar("Conversion de la base RELEVE : ECRITURE", -1)

            'Maj des compteurs
            frmFormConversionGEE.MajNombreEnregistrements("ECRITURE", "GEE_REL1", frmFormConversionGEE.txtECRITURE1)
            ' Écritures come after relevés and carry a REL_NUM.
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtECRITURE2, 0)

            'Conversion des ECRITURES
            If AjouterEcriture() = False Then
                ' Relevés already went through their own ExecuterTransaction call; nothing here
                ' undoes them.
                frmFormConversionGEE.MajResultatModule("GEE_REL1", True, False)
                Return False
            End If


            ' Reached only when both steps succeed.
            frmFormConversionGEE.MajResultatModule("GEE_REL1", True, True)
        Else
            frmFormConversionGEE.MajProgressBar("Conversion de la base RELEVE...", 3)
            ' Skipped module, reported with both flags false.
            frmFormConversionGEE.MajResultatModule("GEE_REL1", False, False)
        End If
        ' Returns True both after a full conversion and when the module is skipped; only
        ' MajResultatModule records the difference.
        Return True

    End Function

End Module
