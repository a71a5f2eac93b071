' Copies the RELEVE and ECRITURE tables from the source database named "SE_REL1" to the target
' "SE_REL2" by reading every row and rebuilding it as an INSERT statement. ConvertirReleveSE2005
' is the entry point: it checks that the source base is present, updates the conversion form's
' progress and record counters, then runs AjouterReleve before AjouterEcriture and stops at the
' first failure. Both helpers share the module-level objTableRecupDonnees and overwrite it on each
' read. A helper succeeds only when General.ExecuterTransaction reports as many statements handled
' as rows read.
Option Strict Off
Option Explicit On
Module ConvReleveSE2005

    ''' <summary>
    ''' Holds the rows of whichever table was read last; each helper replaces it, so its content is
    ''' not kept from one call to the next.
    ''' </summary>
    Private objTableRecupDonnees As New DataTable
    Private objTableMajDonnees As New DataTable

    ''' <summary>
    ''' Reads all RELEVE rows in REL_NUM order and builds one INSERT per row for the target base.
    ''' </summary>
    Private Function AjouterReleve() As Boolean

        Dim AdoRecordset As String
        Dim ListeRequetesInserts() As String
        Dim compteur As Integer

        'Construction de la requete adorecordset

        AdoRecordset = "SELECT * " & _
        "FROM RELEVE " & _
        "ORDER BY REL_NUM;"

        'Récupérer les données dans une table
        objTableRecupDonnees = Nothing
        ' A Nothing result means the read from the source base failed.
        objTableRecupDonnees = General.RecupererDonneesBase(AdoRecordset, "SE_REL1")
        ' In a Boolean function, Return Nothing yields False, so the caller treats a failed read
        ' as a failed conversion.
        If objTableRecupDonnees Is Nothing Then Return Nothing

        'Construction de la requete d'insertion
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ' The array is sized to the row count so each index matches a row, e.g. 3 rows give
            ' indexes 0 to 2.
            ReDim ListeRequetesInserts(0 To objTableRecupDonnees.Rows.Count - 1)
            For compteur = 0 To objTableRecupDonnees.Rows.Count - 1
                ' Each value is appended exactly as RecupererDonneesLigne returns it, with no
                ' quoting added here; the "''" test below shows that an empty value comes back as
                ' a quoted empty literal.
                ListeRequetesInserts(compteur) = "INSERT INTO RELEVE " & _
                                                "( REL_NUM, DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE, REL_CHECKSUM ) " & _
                                                "VALUES ( " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_NUM") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "DOS_CODE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_DATE_DEBUT") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_SOLDE_DEBUT") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_DATE_FIN") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_SOLDE_FIN") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_DEVISE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_TYPE_RELEVE") & ", "
                ' An empty checksum is written as NULL rather than an empty string; the other
                ' columns keep ''.
                If General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_CHECKSUM") = "''" Then
                    ListeRequetesInserts(compteur) = ListeRequetesInserts(compteur) & "NULL "
                Else
                    ListeRequetesInserts(compteur) = ListeRequetesInserts(compteur) & General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_CHECKSUM") & " "
                End If

                ' Closes the VALUES list after the trailing space, giving e.g. "..., NULL );".
                ListeRequetesInserts(compteur) = ListeRequetesInserts(compteur) & ");"
            Next compteur

            'Executer les insert dans la nouvelle base
            If General.ExecuterTransaction(ListeRequetesInserts, "SE_REL2", General.frmFormConversionSE.txtREL2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' Reached when the source table is empty, with nothing executed, or when every row was
        ' inserted.
        Return True

    End Function

    ''' <summary>
    ''' Same pattern as AjouterReleve for ECRITURE in ECR_NUM order, with 22 columns and no NULL
    ''' substitution for any column.
    ''' </summary>
    Private Function AjouterEcriture() As Boolean

        Dim AdoRecordset As String
        Dim ListeRequetesInserts() As String
        Dim compteur As Integer

        'Construction de la requete adorecordset

        AdoRecordset = "SELECT * " & _
        "FROM ECRITURE " & _
        "ORDER BY ECR_NUM;"

        'Récupérer les données dans une table
        objTableRecupDonnees = Nothing
        ' Reads from the same source connection as RELEVE; ECRITURE is only a different table in
        ' it.
        objTableRecupDonnees = General.RecupererDonneesBase(AdoRecordset, "SE_REL1")
        ' Returns False to the caller, as in AjouterReleve.
        If objTableRecupDonnees Is Nothing Then Return Nothing

        'Construction de la requete d'insertion
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ' One statement slot per source row, indexed from 0.
            ReDim ListeRequetesInserts(0 To objTableRecupDonnees.Rows.Count - 1)
            For compteur = 0 To objTableRecupDonnees.Rows.Count - 1
                ' Every column is inserted as returned, so an empty ECR_COMMENTAIRE stays ''
                ' instead of becoming NULL. ConvertirReleveSE2005 calls this only after
                ' AjouterReleve has succeeded.
                ListeRequetesInserts(compteur) = "INSERT INTO ECRITURE " & _
                                                "( ECR_NUM, DOS_CODE, REL_NUM, ECR_05, ECR_NUM_04, ECR_COMPL, ECR_MOTIF_REJET, ECR_CODEOPE, ECR_PREV, ECR_OPE_INTERNE, ECR_DATEOPE, ECR_DATEVAL, ECR_LIBELLE, ECR_NUMPIECE, ECR_EXO, ECR_REF, ECR_MONTANT_TRANSMIS, ECR_DEVISE_TRANSMISE, ECR_DMO, ECR_MONTANT_ORIGINE, ECR_05_CODE, ECR_COMMENTAIRE ) " & _
                                                "VALUES ( " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_NUM") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "DOS_CODE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "REL_NUM") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_05") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_NUM_04") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_COMPL") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_MOTIF_REJET") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_CODEOPE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_PREV") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_OPE_INTERNE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_DATEOPE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_DATEVAL") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_LIBELLE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_NUMPIECE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_EXO") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_REF") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_MONTANT_TRANSMIS") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_DEVISE_TRANSMISE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_DMO") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_MONTANT_ORIGINE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_05_CODE") & ", " & _
                                                General.RecupererDonneesLigne(objTableRecupDonnees, compteur, "ECR_COMMENTAIRE") & " " & _
                                                ");"

            Next compteur

            'Executer les insert dans la nouvelle base
            If General.ExecuterTransaction(ListeRequetesInserts, "SE_REL2", General.frmFormConversionSE.txtECRITURE2) <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' True when there were no rows or when the inserted count equals the row count.
        Return True

    End Function

    ''' <summary>
    ''' Returns False only when one of the two copies fails; a missing source base still returns
    ''' True.
    ''' </summary>
    Public Function ConvertirReleveSE2005() As Boolean

        ' When the source base is absent, both copies are skipped and the else branch records the
        ' module as not run.
        If General.objBasesDeDonneesSE.BasesInitiales.BaseReleveInitiale.BasePresente = True Then

            Dim Compteur As Integer = 0

            ' Each step first posts a progress message before any database work.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE...", -1)

            General.frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE : RELEVE", -1)
            ' Shows the source row count in txtREL1, then resets the target counter to 0 so an old
            ' value is not shown during the copy.
            General.frmFormConversionSE.MajNombreEnregistrements("RELEVE", "SE_REL1", General.frmFormConversionSE.txtREL1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtREL2, 0)
            ' On failure the module result is recorded with its last flag False and the method
            ' stops, so ECRITURE is never copied.
            If AjouterReleve() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_REL1", True, False)
                Return False
            End If
            ' Reads the target count again after the inserts, so the form shows the source and
            ' target counts side by side.
            General.frmFormConversionSE.MajNombreEnregistrements("RELEVE", "SE_REL2", General.frmFormConversionSE.txtREL2)

            General.frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE : ECRITURE", -1)
            ' Same counter sequence for ECRITURE using txtECRITURE1 and txtECRITURE2.
            General.frmFormConversionSE.MajNombreEnregistrements("ECRITURE", "SE_REL1", General.frmFormConversionSE.txtECRITURE1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtECRITURE2, 0)
            ' A failure here leaves the RELEVE rows already written in the target base.
            If AjouterEcriture() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_REL1", True, False)
                Return False
            End If
            ' Refreshes the target ECRITURE count once the inserts are done.
            General.frmFormConversionSE.MajNombreEnregistrements("ECRITURE", "SE_REL2", General.frmFormConversionSE.txtECRITURE2)

            ' Both tables copied: the module result is recorded with both flags True.
            General.frmFormConversionSE.MajResultatModule("SE_REL1", True, True)

        Else
            ' Absent base: the module is recorded with both flags False, yet the method still
            ' returns True below.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE...", 2)
            General.frmFormConversionSE.MajResultatModule("SE_REL1", False, False)
        End If

        ' Reached after full success or when the source base is absent.
        Return True

    End Function

End Module
