' Copies every row of the RATING table from the SE_TURBORATING1 database into the RATING table of
' SE_TURBORATING2, building one INSERT statement per source row. ConvertirTurboRatingSE2005 is the
' entry point: it checks that the source base is present, updates the conversion form's progress
' bar and record counters, then calls AjouterRating and reports the outcome to the form.
' AjouterRating loads the source rows into the module-level objTableRecupDonnees, formats each
' column through RecupererDonneesLigne, and sends the whole batch to ExecuterTransaction. The
' table only counts as converted when the row count returned by ExecuterTransaction equals the
' number of rows read.
Imports VB = Microsoft.VisualBasic
Module ConvTurboRatingSE2005

    ' *********************************************************************************
    ' Module de conversion de la base de donnees TURBO RATING version SuiteEntreprise
    ' *********************************************************************************

#Region "Declaration des variables"

    ''' <summary>
    ''' Holds the rows read from the source base; AjouterRating replaces it on each call, and the
    ''' INSERT loop reads from it by row index.
    ''' </summary>
    Private objTableRecupDonnees As New DataTable
    Private objTableMajDonnees As New DataTable

#End Region

#Region "Fonctions"

    ' ************************************************************
    ' Fonction d'ajout des donnees dans la table RATING
    ' ************************************************************
    Private Function AjouterRating() As Boolean

        ' Declaration des variables
        Dim strRequete As String
        ' Holds one INSERT string per source row; it is sized once the row count is known, so each
        ' array index matches a DataTable row index.
        Dim strInsert() As String

        ' Recuperation des donnees a convertir dans la base initiale
        strRequete = "SELECT * FROM RATING;"
        objTableRecupDonnees = Nothing
        ' A Nothing result is treated as a read failure and makes the function return False,
        ' whereas an empty table is not an error.
        objTableRecupDonnees = RecupererDonneesBase(strRequete, "SE_TURBORATING1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' With zero rows, no statements are built and no transaction runs, and the function
            ' still returns True.
            If objTableRecupDonnees.Rows.Count <> 0 Then

                Dim i As Integer

                ' Creation des ordres INSERT
                ReDim strInsert(0 To objTableRecupDonnees.Rows.Count - 1)
                i = 0
                For i = 0 To objTableRecupDonnees.Rows.Count - 1
                    ' Values from RecupererDonneesLigne are joined into the VALUES list without
                    ' added quotes, so each call must return text that is already a usable SQL
                    ' literal. The values must follow the same order as the column list, 31
                    ' columns in all.
                    strInsert(i) = "INSERT INTO RATING ( idRating, CLI_SIREN, NUM_SCRL, NUM_EASY, CLI_RATING, CLI_TENDANCE, " _
                        & "CLI_AVIS_CREDIT, DATE_RATING, COMMENTAIRE, COMMENTAIRE_ANTERIEUR, DATE_RATING_ANTERIEURE1, CLI_RATING_ANTERIEUR1, " _
                        & "DATE_RATING_ANTERIEURE2, CLI_RATING_ANTERIEUR2, DATE_RATING_ANTERIEURE3, CLI_RATING_ANTERIEUR3, " _
                        & "DATE_RATING_ANTERIEURE4, CLI_RATING_ANTERIEUR4, DATE_RATING_ANTERIEURE5, CLI_RATING_ANTERIEUR5, " _
                        & "MAJ_TIRE, DATE_MAJ_TIRE, LU, ADRESSE, ADRESSE_ANTERIEURE, CP, CP_ANTERIEUR, VILLE, VILLE_ANTERIEURE, TEL, TEL_ANTERIEUR ) VALUES ( " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "idRating") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_SIREN") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "NUM_SCRL") & ", "
                    ' NUM_EASY is the only column with special handling: when the helper returns
                    ' the quoted literal '' the column is written as NULL. Every other column
                    ' keeps whatever the helper returns, including ''.
                    If RecupererDonneesLigne(objTableRecupDonnees, i, "NUM_EASY") = "''" Then
                        strInsert(i) = strInsert(i) & "NULL, "
                    Else
                        strInsert(i) = strInsert(i) & _
                            RecupererDonneesLigne(objTableRecupDonnees, i, "NUM_EASY") & ", "
                    End If
                    ' The last value is followed by a space instead of a comma, so each statement
                    ' ends with " );".
                    strInsert(i) = strInsert(i) & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_RATING") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_TENDANCE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_AVIS_CREDIT") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "DATE_RATING") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "COMMENTAIRE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "COMMENTAIRE_ANTERIEUR") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "DATE_RATING_ANTERIEURE1") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_RATING_ANTERIEUR1") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "DATE_RATING_ANTERIEURE2") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_RATING_ANTERIEUR2") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "DATE_RATING_ANTERIEURE3") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_RATING_ANTERIEUR3") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "DATE_RATING_ANTERIEURE4") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_RATING_ANTERIEUR4") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "DATE_RATING_ANTERIEURE5") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_RATING_ANTERIEUR5") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "MAJ_TIRE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "DATE_MAJ_TIRE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "LU") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "ADRESSE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "ADRESSE_ANTERIEURE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CP") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "CP_ANTERIEUR") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "VILLE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "VILLE_ANTERIEURE") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "TEL") & ", " _
                        & RecupererDonneesLigne(objTableRecupDonnees, i, "TEL_ANTERIEUR") & " " _
                        & ");"
                Next i

                ' The returned count is checked against the source row count. For example, 120
                ' rows read and 120 reported succeeds, while 119 reported makes the function
                ' return False. The form's destination counter field is passed along with the
                ' statements.
                If ExecuterTransaction(strInsert, "SE_TURBORATING2", frmFormConversionSE.txtTURBORATING2) <> objTableRecupDonnees.Rows.Count Then
                    Return False
                End If
           End If
        End If

        ' This line is reached both after a matching insert count and when the source table was
        ' empty.
        Return True

    End Function

#End Region

#Region "Procedure principale de conversion de la base TURBO RATING"

    ' ************************************************************
    ' Conversion de la base de donnees TURBO RATING
    ' ************************************************************
    Public Function ConvertirTurboRatingSE2005() As Boolean

        ' S'il y a la table RATING dans la base SE_TURBORATING1
        If objBasesDeDonneesSE.BasesInitiales.BaseTurboRatingInitiale.BasePresente = True Then

            ' *** CONVERSION DES DONNEES DE LA TABLE RATING ***
            Dim ModuleConverti As Integer = 0

            frmFormConversionSE.MajProgressBar("Conversion de la base Turbo @Rating...", GereProgressBar.Continuer)

            ' Mise a jour du label ou sont affichees les informations
            frmFormConversionSE.MajProgressBar("Conversion de la base Turbo @Rating : RATING", GereProgressBar.Continuer)
            ' The source counter is set from the RATING row count of SE_TURBORATING1, and the next
            ' line resets the destination counter to 0 before any insert runs.
            frmFormConversionSE.MajNombreEnregistrements("RATING", "SE_TURBORATING1", frmFormConversionSE.txtTURBORATING1)
            frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtTURBORATING2, 0)

            ' Execution de la procedure de conversion
            If AjouterRating() = False Then
                ' The second argument is True here, where the base is present, and the third
                ' argument records the result. A failure ends the conversion with False.
                frmFormConversionSE.MajResultatModule("SE_TURBORATING1", True, False)
                Return False
            Else
                frmFormConversionSE.MajResultatModule("SE_TURBORATING1", True, True)
            End If

        Else
            ' Mise a jour de la fenetre de conversion
            frmFormConversionSE.MajProgressBar("Conversion de la base Turbo @Rating...", GereProgressBar.Avancer)
            ' An absent source base is not an error: the progress bar still advances, the module
            ' is reported with both flags False, and the function returns True.
            frmFormConversionSE.MajResultatModule("SE_TURBORATING1", False, False)
        End If

        Return True

    End Function

#End Region

End Module
