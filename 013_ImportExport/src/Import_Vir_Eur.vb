' Reads a semicolon-separated file of international beneficiaries or international transfers,
' checks and cleans its values, and inserts missing rows into the import database through the ACE
' OLE DB provider. Importe_International_v2 drives the run: it loads the layout of gstrModuleImp
' into shared globals, checks the CSV header, loads existing rows into DataTables, then reads the
' file record by record. The Traite_ functions compare a record with those DataTables and with
' nested ListDictionary collections of pending INSERT text, queuing what is new.
' Integre_Donnees_Internationales_Base_Cible_v2 then runs the queues table by table, completing
' dependent statements with identifiers read back from tables written before them.
Imports System.Data.OleDb
Imports System.IO

Module Import_Vir_Eur

#Region "Variables Globales"
    'les variables contenant les noms des différentes tables et les noms des champs
    'impliqués lors de la lecture du fichier d'import sont déclarés et initialisés 
    'par la méthode Renseigne_var_globales_Internationales
#End Region

    ''' <summary>
    ''' Raw text of the line being processed, as the file reader returned it before
    ''' ajouterChampsManquants rebuilds it. The "ty" case of Nettoyage_Donnee_International splits
    ''' it again to find the IBAN column, so it has to be set before the cleaning of that line
    ''' starts.
    ''' </summary>
    Private _strEnregistrementEnCours As String = String.Empty
    ''' <summary>
    ''' Defaults for blank VIR_ECO, VIR_MODE_REG and VIR_FRAIS values, filled by getInfosBPEuroINI
    ''' from bpeuro.ini and read by ajouterChampsManquants; these three fields hold Nothing until
    ''' getInfosBPEuroINI has run.
    ''' </summary>
    Private strCodeEco As String
    Private strModeReg As String
    Private strCodeFrais As String

    ''' <summary>
    ''' Process d'intégration des fichiers SEPA Bénéficiaires Internationaux et Virements Internationaux
    ''' </summary>
    Public Sub Importe_International_v2(ByVal FormAttenteImport As FormAttenteUtilisateur)
        ' Runs before the reading loop because ajouterChampsManquants copies the three defaults it
        ' sets into blank transfer fields.
        Call getInfosBPEuroINI()
        Dim strReq As String
        Dim lngTailleFichier As Long
        Dim lngOffset As Long = 0
        Dim strSQLTransaction() As String = Nothing
        Dim CollectionRequetesDom As System.Collections.Specialized.ListDictionary = New System.Collections.Specialized.ListDictionary
        Dim CollectionRequetesSoc As System.Collections.Specialized.ListDictionary = New System.Collections.Specialized.ListDictionary
        Dim CollectionRequetesRep As System.Collections.Specialized.ListDictionary = New System.Collections.Specialized.ListDictionary
        Dim CollectionRequetesBqe As System.Collections.Specialized.ListDictionary = New System.Collections.Specialized.ListDictionary
        Dim CollectionRequetesRem As System.Collections.Specialized.ListDictionary = New System.Collections.Specialized.ListDictionary
        Dim intEnrCoordCrees As Integer = 0
        Dim intEnrDomCrees As Integer = 0
        Dim intEnrSocCrees As Integer = 0
        Dim intEnrRepCrees As Integer = 0
        Dim intEnrRemCrees As Integer = 0
        Dim intEnrBqeCrees As Integer = 0
        Dim strDonneesEnregistrement() As String = Nothing
        Dim intNumEnreg As Integer = 0
        Dim strMessageErreur As String = ""
        Dim intNumRequete As Integer = 0
        Dim intLigneEnCours As Integer = -1
        Dim CONN_imp As OleDbConnection = Nothing

        ' Sets the table names, field-name arrays and block positions for gstrModuleImp; the
        ' queries, the field count check and the index arithmetic below depend on them, so this
        ' call comes before the connection string and the first query.
        Call Renseigne_var_globales_Internationales(gstrModuleImp)

        'Chemin de la base de données
        strReq = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & gstrCheminDonneesImp & "\" & gstrNomBaseImp & ";persist security info=false"

        ' Errors raised inside this Try, including the exceptions thrown on purpose with
        ' MessErreur texts, end the import and are shown by the Catch; statements queued but not
        ' yet executed are lost with the local collections, and the Finally still closes the
        ' connection.
        Try
            ' Source and log file handles built from the global paths; the source handle reads
            ' from a position held in lngOffset, which the reader advances after each line.
            Dim fFichierSource As New GestionDesFichiers.GestionFichier(gstrCheminFichierImp, gstrNomFichierSource)
            Dim fFichierLog As New GestionDesFichiers.GestionFichier(gstrCheminFichierLogImp, gstrNomFichierLogImp)
            Dim strEnregistrement As String = ""
            Dim strRapportProvisoire As String = ""
            Dim datDonneesRemises As DataTable = Nothing
            Dim datDonneesLiees As DataTable = Nothing 'Contient les données de la table liée telles qu'elles sont récupérées de la base
            Dim datDonneesLieesRep As DataTable = Nothing
            Dim datDonneesLieesBqe As DataTable = Nothing

            FormAttenteImport.clsDonneesUtilisateur.textTitreProgression = MessErreur.MessageInfo(11100, "", "")
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

            'Vérification de la validité du fichier source (fichier CSV)
            If UCase(gstrExtFichierSource) = ".CSV" Then
                ' Verif_csv_valid reads the header line and advances lngOffset past it, so the
                ' loop below starts on the first data line; a header whose count or names differ
                ' from the layout stops the import here with its message. For another extension
                ' lngOffset stays 0 and the first line is read as data.
                If Not Verif_csv_valid(fFichierSource, lngOffset, strMessageErreur) Then
                    Throw New Exception(strMessageErreur)
                End If
            End If

            ' The connection opens after the header check, so a rejected header leaves the
            ' database untouched.
            CONN_imp = New OleDbConnection(strReq)
            CONN_imp.Open()

            'Chargement des données liées "classiques" (coordonnées, domiciliation, société)
            strReq = "SELECT " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & ", SOC_CODE, " & gstrChampsBase(gintIndiceChampsBaseCoord) _
             & " FROM " & gstrNomTableCoord & ", " & gstrNomTableSoc & ", " & gstrNomTableDom _
               & " WHERE " & gstrNomTableCoord & "." & gstrChampId & " = " & gstrNomTableDom & "." & gstrChampId _
           & " AND " & gstrNomTableCoord & "." & gstrChampId & " = " & gstrNomTableSoc & "." & gstrChampId & ";"
            ' Existing beneficiaries as rows of agency (last field of the domiciliation block),
            ' company code and beneficiary code. The WHERE clauses join the three tables on
            ' ID_BENEF, so a beneficiary yields one row per pairing of its domiciliations with its
            ' company links, and no row when it lacks either;
            ' Traite_Benef_International_Fichier_Source filters these rows with DataTable.Select.
            datDonneesLiees = Fonctions_gestion_bdd.Recup_Donnees_Base(strReq, gstrNomTableCoord, CONN_imp).Tables.Item(gstrNomTableCoord)

            'Chargement des données liées au repérage
            If gintNbreChampsBaseRep <> -1 Then
                ' Existing agency, repere and beneficiary code triples for Test_et_Inser_Req_Rep;
                ' the transfer layout sets gintNbreChampsBaseRep to -1, so the table stays Nothing
                ' there and Test_et_Inser_Req_Rep does not reach it.
                strReq = "SELECT " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & ", " & gstrChampsBase(gintIndiceChampsBaseRep) & ", " & gstrChampsBase(gintIndiceChampsBaseCoord) & " FROM " _
           & gstrNomTableCoord & ", " & gstrNomTableRep & ", " & gstrNomTableDom _
           & " WHERE " & gstrNomTableCoord & "." & gstrChampId & " = " & gstrNomTableDom & "." & gstrChampId _
           & " AND " & gstrNomTableDom & "." & gstrChampIdDom & " = " & gstrNomTableRep & "." & gstrChampIdDom & ";"
                datDonneesLieesRep = Fonctions_gestion_bdd.Recup_Donnees_Base(strReq, gstrNomTableCoord, CONN_imp).Tables.Item(gstrNomTableCoord)
            End If

            'Chargement des données liées aux remises
            If gintNbreChampsBaseRem <> -1 Then
                ' Existing transfers with the five columns Traite_Vir_Fichier_Source filters on:
                ' agency (position 10 of gstrChampsBaseRem), company, amount (17), execution date
                ' (28) and beneficiary code (0). Loaded for the transfer layout, where
                ' gintNbreChampsBaseRem is 12.
                strReq = "SELECT " & gstrChampsBaseRem(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & ", SOC_CODE, " & gstrChampsBaseRem(gintIndiceChampsBaseRem) & ", " & gstrChampsBaseRem(gintIndiceChampsBaseRem + gintNbreChampsBaseRem - 1) & ", " & gstrChampsBaseRem(gintIndiceChampsBaseCoord) & " FROM " & gstrNomTableRem & ";"
                datDonneesRemises = Fonctions_gestion_bdd.Recup_Donnees_Base(strReq, gstrNomTableRem, CONN_imp).Tables.Item(gstrNomTableRem)
            End If

            'Chargement des données liées aux banques
            If gintNbreChampsBaseBqe <> -1 Then
                ' Existing banks as BIC (position 11) and bank name (12), searched by BIC in
                ' Test_et_Inser_Req_Bqe.
                strReq = "SELECT " & gstrChampsBase(gintIndiceChampsBaseBqe) & ", " & gstrChampsBase(gintIndiceChampsBaseBqe + 1) & " FROM " & gstrNomTableBqe & ";"
                datDonneesLieesBqe = Fonctions_gestion_bdd.Recup_Donnees_Base(strReq, gstrNomTableBqe, CONN_imp).Tables.Item(gstrNomTableBqe)
            End If

            '**********************************************************************************************************************************
            lngTailleFichier = fFichierSource.TailleFichier
            FormAttenteImport.clsDonneesUtilisateur.textTitreProgression = MessErreur.MessageInfo(11100, "", "")
            FormAttenteImport.clsDonneesUtilisateur.ProgressBarMinimum = 0
            ' The bar runs from 0 to the size TailleFichier reports, and ProgressBarStep later
            ' carries lngOffset, so progress follows the read position rather than a record count.
            FormAttenteImport.clsDonneesUtilisateur.ProgressBarMaximum = lngTailleFichier
            FormAttenteImport.clsDonneesUtilisateur.ProgressBarStep = 1
            FormAttenteImport.bgwImport.ReportProgress(2, FormAttenteImport.clsDonneesUtilisateur)
            ' A log left by a previous run is deleted and recreated empty; if creation fails the
            ' import stops with message 1014 before the first record is read.
            If fFichierLog.TestFichierExist() Then
                fFichierLog.SupprimeFichier()
            End If

            If Not fFichierLog.CreerFichier() Then
                Throw New Exception(MessErreur.MessageErreur(1014, "", ""))
            End If

            ' Header of the provisional report; the loop appends lines to it, but the assignment
            ' after integration replaces the whole text with the counters.
            strRapportProvisoire = "Rapport d'intégration de " & gstrModuleImp & vbCrLf & "Fichier source : " & Chr(9) & Path.Combine(gstrCheminFichierImp, gstrNomFichierSource) & vbCrLf & "Base cible : " & Chr(9) & Path.Combine(gstrCheminDonneesImp, gstrNomBaseImp) & vbCrLf & " --------------------------------------------------------------- " & vbCrLf

            'debut de la lecture du fichier d'import
            Dim i As Integer = 0
            ' Reading ends when lngOffset reaches the size, on a line equal to "FIN", or through
            ' the Exit Sub on an empty rebuilt line; the first two cases go on to integration, the
            ' Exit Sub does not.
            While lngOffset < lngTailleFichier
                Dim bOK As Boolean = True
                i += 1
                ' ProgressBarStep holds the current read position, reported to the form with code
                ' 2 and then code 1.
                FormAttenteImport.clsDonneesUtilisateur.ProgressBarStep = lngOffset

                FormAttenteImport.bgwImport.ReportProgress(2, FormAttenteImport.clsDonneesUtilisateur)

                FormAttenteImport.bgwImport.ReportProgress(1, FormAttenteImport.clsDonneesUtilisateur)

                'S'il reste moins de 320 caractères à lire on sort de la boucle de lecture
                If (UCase(gstrExtFichierSource) <> ".CSV") Then
                    ' Only for non-CSV files: when fewer than 320 units remain, lngOffset is
                    ' pushed 320 further, which makes the While condition false and ends reading.
                    ' Example: size 1000 and offset 800 leave 200, so the offset becomes 1120 and
                    ' the loop stops.
                    If lngTailleFichier - lngOffset < 320 Then
                        lngOffset += 320
                        Continue While
                    End If
                End If

                'Lecture de la prochaine ligne du fichier d'import
                'met à jour lngOffset avec la nouvelle position du pointeur
                strEnregistrement = fFichierSource.LireFichierParLigne_v2(lngOffset, intLigneEnCours, 0, Nothing, Nothing)
                _strEnregistrementEnCours = strEnregistrement ' nécessité de stocker l'enregistrement en cours pour la déclarer dans la méthode nettoyage de donnée

                Dim fieldsSource() As String
                ' Picks the names used to label the raw values: the 29 transfer names, or in the
                ' beneficiary layout the 29 beneficiary names. The choice is made on the module
                ' text, while the branches below test gintNbreChampsBaseRem.
                If gstrModuleImp = "Virements Internationaux" Then
                    fieldsSource = gstrChampsFichierRem
                Else
                    fieldsSource = gstrChampsFichier
                End If

                Dim missingFields As String = String.Empty
                ' Names the raw values, fills blanks with derived or default values and rebuilds
                ' the line. When it returns a message such as "Champ IBAN absent" instead, that
                ' text contains no semicolon, so the split below gives a single value and the
                ' record is reported with error 1008 for its field count.
                strEnregistrement = ajouterChampsManquants(strEnregistrement, fieldsSource, missingFields)
                If missingFields <> String.Empty Then
                    General.addErreurRapport(missingFields)
                    Continue While
                End If

                ' An empty rebuilt line ends the procedure at once: integration and the summary
                ' are skipped, and the Finally block closes the connection.
                If strEnregistrement = String.Empty Then
                    Exit Sub
                End If

                ' A line equal to this marker gets error 10071 in the provisional report; Continue
                ' While skips the increment of intNumEnreg, so record numbers shown later do not
                ' count it.
                If strEnregistrement = "05MANQUANT" Then
                    strRapportProvisoire &= vbCrLf & "ERREUR : " & MessErreur.MessageErreur(10071, "", "")
                    Continue While
                End If

                ' When the reader sets the line counter to 1 for this line, the import stops with
                ' message 1012 quoting the line, as Verif_csv_valid does for the header.
                If intLigneEnCours = 1 Then
                    Throw New Exception(MessErreur.MessageErreur(1012, strEnregistrement, ""))
                End If

                ' bOK stays True, so this Do block runs once per record; its Exit Do statements
                ' act as "skip the rest of this record" while still reaching the intNumEnreg
                ' increment after the loop.
                Do

                    If strEnregistrement = String.Empty Then
                        ' intNumEnreg + 2 gives the number shown in error messages: the first
                        ' record, counted 0, is reported as 2 and the third as 4.
                        strRapportProvisoire &= vbCrLf & "ERREUR : " & MessErreur.MessageErreur(1007, (intNumEnreg + 2).ToString, "")
                        General.addErreurRapport(MessErreur.MessageErreur(1007, (intNumEnreg + 2).ToString, ""))
                        Exit Do
                    End If

                    'Tests de validité de l'enregistrement
                    If strEnregistrement = "FIN" Then
                        ' FIN ends reading but, unlike the Exit Sub above, still leads to
                        ' integration of what was queued so far.
                        Exit While

                    Else
                        strDonneesEnregistrement = strEnregistrement.Split(";")
                        ' Both layouts expect 29 values; a rebuilt line with another count,
                        ' including a one-value message from ajouterChampsManquants, is reported
                        ' as error 1008 and skipped.
                        If strDonneesEnregistrement.Length <> gintNbreChampsFichierTotal Then
                            strRapportProvisoire &= vbCrLf & "ERREUR : " & MessErreur.MessageErreur(1008, (intNumEnreg + 2).ToString, "")
                            General.addErreurRapport(MessErreur.MessageErreur(1008, (intNumEnreg + 2).ToString, ""))
                            Exit Do
                        Else
                            ' Transfer layout: the full 29-value array is first cleaned against
                            ' the transfer names and the transfer is queued, before the
                            ' beneficiary side is handled from the same array.
                            If gintNbreChampsBaseRem <> -1 Then
                                Nettoyage_Donnees_Enr_International(strDonneesEnregistrement, gstrChampsFichierRem)
                                ' A transfer that fails to queue skips the whole record, so its
                                ' beneficiary, domiciliation and bank are not queued either.
                                If Not Traite_Vir_Fichier_Source(strDonneesEnregistrement, datDonneesRemises, CollectionRequetesRem, intNumEnreg, strMessageErreur) Then
                                    General.addErreurRapport(strMessageErreur)
                                    Exit Do
                                End If
                                ' Keeps positions 0 to 16 (8 + 3 + 6 values) and drops the
                                ' transfer block, so the array length matches the 17 names of
                                ' gstrChampsFichier in this layout;
                                ' Nettoyage_Donnees_Enr_International loops over the array length
                                ' and would run past the end of the name list without this.
                                ReDim Preserve strDonneesEnregistrement(gintNbreChampsFichierCoord + gintNbreChampsFichierDom + gintNbreChampsFichierBqe - 1)
                            End If
                            ' In the beneficiary layout this is the single cleaning pass, over 29
                            ' values and 29 names; in the transfer layout it runs again over the
                            ' first 17 values with the BENEF_, DOB_ and BQE_ names.
                            Nettoyage_Donnees_Enr_International(strDonneesEnregistrement, gstrChampsFichier)

                            ' Queues the beneficiary, domiciliation, company link, repere and bank
                            ' statements not yet in the database or in the collections; the ByRef
                            ' collections, strSQLTransaction and intNumRequete accumulate across
                            ' records until integration.
                            If Not Traite_Benef_International_Fichier_Source(strDonneesEnregistrement, datDonneesLiees, datDonneesLieesRep, datDonneesLieesBqe, strSQLTransaction, intNumRequete, CollectionRequetesDom, CollectionRequetesSoc, CollectionRequetesRep, CollectionRequetesBqe, intNumEnreg, strMessageErreur) Then
                                strRapportProvisoire &= vbCrLf & "ERREUR : " & strMessageErreur
                                General.addErreurRapport(strMessageErreur)
                                Exit Do
                            End If

                            ' The record number here is intNumEnreg + 1, one lower than in the
                            ' error lines above for the same record.
                            strRapportProvisoire &= vbCrLf & "Enregistrement n° " & (intNumEnreg + 1).ToString & " : " & Chr(9) & MessErreur.MessageErreur(1015, strDonneesEnregistrement(gintIndiceChampsFichierCoord), "")

                            'traitement des éventuels messages d'erreurs/info
                            If gstrMessageRapport <> String.Empty Then
                                ' gstrMessageRapport collects warnings raised while this record
                                ' was processed, such as a wrong BIC length or an already stored
                                ' beneficiary; it is passed to addRapport with the second field
                                ' and the IBAN column, then cleared so the next record starts
                                ' without them.
                                addRapport(strDonneesEnregistrement(gintIndiceChampsFichierCoord + 1), strDonneesEnregistrement(gintPositionChampRIBIBAN), True, gstrMessageRapport, "")
                                gstrMessageRapport = String.Empty
                            Else
                                addRapport(strDonneesEnregistrement(gintIndiceChampsFichierCoord + 1), strDonneesEnregistrement(gintPositionChampRIBIBAN), True, "Traitement correct", "")
                            End If
                            'fin du traitement des messages d'erreurs/info
                        End If
                    End If

                Loop While Not bOK

                ' Counts records that got past the early checks, including those left through Exit
                ' Do after an error.
                intNumEnreg += 1
            End While

            FormAttenteImport.clsDonneesUtilisateur.textTitreProgression = MessErreur.MessageInfo(11100, "", "")
            FormAttenteImport.clsDonneesUtilisateur.ProgressBarMinimum = 0
            ' The bar is reset to two steps for the integration phase.
            FormAttenteImport.clsDonneesUtilisateur.ProgressBarMaximum = 2
            FormAttenteImport.clsDonneesUtilisateur.ProgressBarStep = 1
            FormAttenteImport.bgwImport.ReportProgress(2, FormAttenteImport.clsDonneesUtilisateur)
            FormAttenteImport.bgwImport.ReportProgress(1, FormAttenteImport.clsDonneesUtilisateur)


            ' Runs the queued statements; on failure its message is wrapped in message 2009 and
            ' sent to the Catch.
            If Not Integre_Donnees_Internationales_Base_Cible_v2(strDonneesEnregistrement, CONN_imp, strSQLTransaction, CollectionRequetesDom, CollectionRequetesSoc, CollectionRequetesRep, CollectionRequetesRem, CollectionRequetesBqe, intEnrCoordCrees, intEnrDomCrees, intEnrSocCrees, intEnrRepCrees, intEnrRemCrees, intEnrBqeCrees, strMessageErreur) Then
                Throw New Exception(MessErreur.MessageErreur(2009, strMessageErreur, ""))
            End If

            FormAttenteImport.clsDonneesUtilisateur.textTitreProgression = MessErreur.MessageInfo(11100, "", "")
            FormAttenteImport.bgwImport.ReportProgress(1, FormAttenteImport.clsDonneesUtilisateur)
            ' This assignment replaces the provisional text built during reading, so the recap
            ' receives the six counters; "Groupes créés" shows the repere count.
            strRapportProvisoire = "Coordonnées créées:" & intEnrCoordCrees.ToString & vbCrLf _
            & "Sociétés associées:" & intEnrSocCrees.ToString & vbCrLf _
            & "Banques créées:" & intEnrBqeCrees.ToString & vbCrLf _
            & "Domiciliation associées:" & intEnrDomCrees.ToString & vbCrLf _
            & "Remises associées:" & intEnrRemCrees.ToString & vbCrLf _
            & "Groupes créés:" & intEnrRepCrees.ToString

            addRecapToRapport(strRapportProvisoire)

        Catch ex As Exception
            ' blnAuto chooses between a modal message box and showMessageBoxImportAuto for the
            ' error text.
            If Not blnAuto Then
                frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans la fonction Importe_SEPA. Détail : " & vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                showMessageBoxImportAuto("Erreur lors de l'importation : " & ex.Message, "Import", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Finally
            ' CONN_imp is still Nothing when the failure came before it was created, for instance
            ' on a rejected header.
            If Not CONN_imp Is Nothing Then
                CONN_imp.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first line through LireFichierParLigne_v2, which advances lngOffset ByRef past it,
    ''' and checks it as a header: the number of semicolon-separated names must equal
    ''' gintNbreChampsFichierTotal, then the names must match the layout position by position after
    ''' trimming spaces. Returns False with a MessErreur text in strMessageErreur. Example: a
    ''' transfer header with the VIR_ECO and VIR_FRAIS columns swapped passes the count of 29 and
    ''' fails at position 25.
    ''' </summary>
    Private Function Verif_csv_valid(ByVal fFichierSource As GestionDesFichiers.GestionFichier, ByRef lngOffset As Long, ByRef strMessageErreur As String) As Boolean
        Dim intNumLigne As Integer
        Dim strEnregistrement As String
        Dim strDonneesEnregistrement() As String

        strEnregistrement = fFichierSource.LireFichierParLigne_v2(lngOffset, intNumLigne, 0, Nothing, Nothing)
        _strEnregistrementEnCours = strEnregistrement ' nécessité de stocker l'enregistrement en cours pour la déclarer dans la méthode nettoyage de donnée

        'Si la première ligne du fichier dans sa globalité est erronée on ne continue pas l'import
        If intNumLigne = 1 Then
            strMessageErreur = MessErreur.MessageErreur(1012, strEnregistrement, "")
            Return False
        Else
            strDonneesEnregistrement = strEnregistrement.Split(";")

            If strDonneesEnregistrement.Length <> gintNbreChampsFichierTotal Then      'teste si le nombre d'éléments entre ";" est différent du nombre total de champ attendu 
                strMessageErreur = MessErreur.MessageErreur(1006, strEnregistrement, "Nombre de champs attendus = " & gintNbreChampsFichierTotal & vbCrLf & "Nombre de champs trouvés = " & strDonneesEnregistrement.Length)
                Return False
            Else
                If gintNbreChampsBaseRem <> -1 Then 'teste si les champs se trouvant dans le fichier source sont bien ceux attendus (ordre des champs également)
                    For i As Integer = 0 To gintNbreChampsFichierTotal - 1
                        ' In the transfer layout (gintNbreChampsBaseRem 12) the header is compared
                        ' with gstrChampsFichierRem, and in the beneficiary layout (-1) with
                        ' gstrChampsFichier; the loop returns at the first differing column.
                        If strDonneesEnregistrement(i).Trim(" "c) <> gstrChampsFichierRem(i).Trim(" "c) Then
                            strMessageErreur = MessErreur.MessageErreur(1006, strEnregistrement, "Champ attendu en colonne " & i & " = " & strDonneesEnregistrement(i).Trim(" "c) & vbCrLf & "Champ trouvé dans le fichier = " & gstrChampsFichierRem(i).Trim(" "c))
                            Return False
                        End If
                    Next

                Else
                    For i As Integer = 0 To gintNbreChampsFichierTotal - 1
                        If strDonneesEnregistrement(i).Trim(" "c) <> gstrChampsFichier(i).Trim(" "c) Then
                            strMessageErreur = MessErreur.MessageErreur(1006, strEnregistrement, "Champ attendu en colonne " & i & " = " & strDonneesEnregistrement(i).Trim(" "c) & vbCrLf & "Champ trouvé dans le fichier = " & gstrChampsFichier(i).Trim(" "c))
                            Return False
                        End If
                    Next
                End If

                ' lngOffset now points after the header, and the caller keeps it as the start of
                ' the reading loop.
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Checks one value against the rules of its field and repairs it in place through ByRef. A
    ''' blank mandatory value fails at once; otherwise Nettoyage_Donnee_International runs, and when
    ''' it reports a problem on a non-modifiable field the value fails if mandatory or becomes one
    ''' space if optional, while modifiable fields keep the repaired text. Example: a 40-character
    ''' VIR_IBAN is over its 34 limit, non-modifiable and optional, so it becomes " " and the
    ''' function returns True.
    ''' </summary>
    Private Function Verif_Validite_Donnees_International(ByVal strNomChamp As String, ByRef strDonnee As String) As Boolean
        Dim bChampOblig As Boolean
        Dim bDonneeModifiable As Boolean
        Dim intTailleChamp As Integer
        Dim strTypeDonnee As String = ""

        ' For a name Recup_Info_Champ_International does not know, the locals keep their defaults
        ' (optional, not modifiable, empty type, size 0); Nettoyage_Donnee_International then
        ' shows its own message box for the empty type and returns True, so the value is accepted.
        Recup_Info_Champ_International(strNomChamp, bChampOblig, bDonneeModifiable, strTypeDonnee, intTailleChamp)

        If strDonnee.Trim(" "c) = "" AndAlso bChampOblig Then
            Return False
        Else
            'Appel de la fonction de nettoyage et de test de validité de la donnée
            If Not Nettoyage_Donnee_International(strDonnee, intTailleChamp, strTypeDonnee, bDonneeModifiable) Then
                ' A False result on a modifiable field is not a failure here: the truncated or
                ' space-filled value is kept and checked only for blankness below.
                If Not bDonneeModifiable Then
                    If bChampOblig Then
                        Return False
                    Else
                        strDonnee = " "
                    End If
                End If
            End If
            'Test sur l'obligation de saisie d'une données
            If strDonnee.Trim(" "c) = "" Then
                ' Catches values that cleaning reduced to blanks on modifiable mandatory fields:
                ' BENEF_RS "&&" becomes two spaces in the "s" case, is kept because the field is
                ' modifiable, and is rejected here.
                If bChampOblig Then
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Tests a value against a type code and size from Recup_Info_Champ_International and repairs
    ''' it where the type allows, returning False when the value did not fit as given. Repairs vary
    ''' by type: cutting and space replacement for modifiable strings, emptying or a single space
    ''' for other failures; the "r", "mn", "bo", "ec", "fr", "mr" and "cp" cases report False and
    ''' leave the text as it is.
    ''' </summary>
    Private Function Nettoyage_Donnee_International(ByRef strDonnee As String, ByVal intTailleChamp As Integer, ByVal strTypeDonnee As String, ByVal bDonneeModifiable As Boolean) As Boolean
        Try
            Dim bResultat As Boolean = True
            Dim strListeCarSpeciaux As String = " *.-/)("

            ' The upper-casing sticks because strDonnee is ByRef, so a country code written "be"
            ' passes the "cp" test and is stored as "BE".
            strDonnee = strDonnee.ToUpper

            Select Case strTypeDonnee
                ' Fixed-length alphanumeric: a wrong length or a non-alphanumeric character gives
                ' False without changing the text.
                Case "r" 'Chaine de taille fixe
                    If strDonnee.Length <> intTailleChamp Then
                        bResultat = False
                    Else
                        Dim cptCar As Char
                        For Each cptCar In strDonnee
                            If Not Char.IsLetterOrDigit(cptCar) Then
                                bResultat = False
                            End If
                        Next
                    End If
                Case "s" 'Chaine de taille variable
                    ' Too long: a modifiable field is cut to its size, so a 40-character BENEF_RS
                    ' keeps its first 35; a non-modifiable one, such as a 20-character BENEF_IDNAT
                    ' over 17, becomes one space and the character scan is skipped.
                    If strDonnee.Length > intTailleChamp Then
                        If bDonneeModifiable Then
                            strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                            bResultat = False
                        Else
                            strDonnee = " "
                            bResultat = False
                            Exit Select
                        End If
                    End If

                    Dim cptCar As Char
                    ' Characters other than letters, digits and those of strListeCarSpeciaux are
                    ' replaced by spaces in modifiable fields ("ACME & CO" becomes "ACME   CO"),
                    ' while a non-modifiable field becomes one space at the first such character.
                    ' Replace swaps every occurrence at once; the loop keeps walking the
                    ' characters of the string as it was when the loop began.
                    For Each cptCar In strDonnee
                        If Not Char.IsLetterOrDigit(cptCar) Then
                            If InStr(strListeCarSpeciaux, cptCar) = 0 Then
                                If bDonneeModifiable Then
                                    strDonnee = strDonnee.Replace(cptCar, " ")
                                    bResultat = False
                                Else
                                    strDonnee = " "
                                    bResultat = False
                                    Exit Select
                                End If
                            End If
                        End If
                    Next
                Case "i", "db" 'entier
                    ' Integers are cut to size whatever the modifiable flag, but the False result
                    ' still counts as a failure for the caller: BENEF_PERIODICITE "12345" becomes
                    ' "1234" here, then Verif_Validite_Donnees_International rejects it because
                    ' the field is mandatory and not modifiable.
                    If strDonnee.Length > intTailleChamp Then
                        strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                        bResultat = False
                    End If
                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        ' A non-digit turns into a space in a modifiable value and turns a
                        ' non-modifiable value into a single space.
                        If Not Char.IsDigit(cptCar) Then
                            If bDonneeModifiable Then
                                strDonnee = strDonnee.Replace(cptCar, " ")
                                bResultat = False
                            Else
                                strDonnee = " "
                                bResultat = False
                                Exit Select
                            End If
                        End If
                    Next
                Case "dt" 'date
                    ' Dates must have exactly the field size (10 for the date fields) and contain
                    ' nothing but digits and "/"; the order and range of day, month and year are
                    ' not checked. A failure empties the value; for an optional date the caller
                    ' then sets one space, which CreeRequeteSQLRep and CreeRequeteSQLRem write as
                    ' NULL, and a mandatory date such as BENEF_PREMIER_VIR rejects the field.
                    If strDonnee.Length <> intTailleChamp Then
                        strDonnee = ""
                        bResultat = False
                        Exit Select
                    End If
                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsDigit(cptCar) Then
                            If cptCar <> "/" Then
                                strDonnee = ""
                                bResultat = False
                                Exit Select
                            End If
                        End If
                    Next
                Case "mn" 'monnaie
                    ' Currency codes are accepted at 1 or 3 letters, independent of the field
                    ' size; the text is left unchanged, so the caller's mandatory flag settles a
                    ' failure.
                    If strDonnee.Length <> 1 AndAlso strDonnee.Length <> 3 Then
                        bResultat = False
                    End If

                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsLetter(cptCar) Then
                            bResultat = False
                            Exit Select
                        End If
                    Next

                Case "mt" 'montant
                    ' cpt is the 1-based position of the current character, used to count the
                    ' digits after the decimal comma.
                    Dim cpt As Integer = 1
                    Dim bPointDejaTrouve As Boolean = False

                    If strDonnee.Length > intTailleChamp Then
                        strDonnee = " "
                        bResultat = False
                        Exit Select
                    End If

                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsDigit(cptCar) Then
                            If cptCar <> "," Then
                                strDonnee = ""
                                bResultat = False
                                Exit Select
                            Else
                                If bPointDejaTrouve Then
                                    strDonnee = ""
                                    bResultat = False
                                Else
                                    bPointDejaTrouve = True
                                    ' At most two digits may follow the comma: in "123,45" the
                                    ' comma is at position 4 of 6, leaving 2, which passes; in
                                    ' "12,345" it is at 3 of 6, leaving 3, and the value is
                                    ' emptied. A point, as in "12.50", empties the value at the
                                    ' first check above.
                                    If (strDonnee.Length - cpt) > 2 Then
                                        strDonnee = ""
                                        bResultat = False
                                    End If
                                End If
                            End If
                        End If
                        cpt = cpt + 1
                    Next

                Case "bo" ' Type Booléen
                    ' Accepted values are "0" and "-1"; "1" or "TRUE" gives False with the text
                    ' unchanged.
                    If Not (strDonnee = "0" OrElse strDonnee = "-1") Then
                        bResultat = False
                    End If

                Case "bi" 'Bic
                    ' A BIC must have 8 or 11 characters. A non-empty BIC of another length, e.g.
                    ' 6 characters, is emptied and a warning is added to gstrMessageRapport, but
                    ' the result is True so the record goes on without a BIC; an empty BIC also
                    ' passes.
                    If strDonnee.Length <> 8 AndAlso Not strDonnee.Length = 11 Then
                        If strDonnee.Length <> 0 Then
                            ' Warnings are joined with commas; the first one is written without a
                            ' leading comma.
                            gstrMessageRapport &= If(General.IsEmpty(gstrMessageRapport, True), "", ",") & "Taille du code BIC " & strDonnee & " incorrecte"
                            gIsEntreeRapportCorrecte = False
                            strDonnee = ""
                        End If
                        bResultat = True
                        Exit Select
                    End If
                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsLetterOrDigit(cptCar) Then
                            bResultat = False
                            Exit Select
                        End If
                    Next

                Case "ec" 'Code Economique
                    ' Economic code: 3 letters or digits, so the built-in default "010" from
                    ' getInfosBPEuroINI passes.
                    If strDonnee.Length <> 3 Then
                        bResultat = False
                    End If
                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsLetterOrDigit(cptCar) Then
                            bResultat = False
                            Exit Select
                        End If
                    Next

                Case "fr" 'Code Frais
                    ' Fees code: 2 digits, so the default "14" passes and "1A" fails.
                    If strDonnee.Length <> 2 Then
                        bResultat = False
                    End If
                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsDigit(cptCar) Then
                            bResultat = False
                            Exit Select
                        End If
                    Next
                Case "mr" 'Mode règlement
                    ' Payment mode: a single digit, so the default "0" passes.
                    If strDonnee.Length <> 1 Then
                        bResultat = False
                    End If
                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsDigit(cptCar) Then
                            bResultat = False
                            Exit Select
                        End If
                    Next
                Case "cp" 'Code Pays
                    ' Country code: 2 letters, tested after upper-casing.
                    If strDonnee.Length <> 2 Then
                        bResultat = False
                    End If
                    Dim cptCar As Char
                    For Each cptCar In strDonnee
                        If Not Char.IsLetter(cptCar) Then
                            bResultat = False
                            Exit Select
                        End If
                    Next
                Case "ty"   'BENEF_TYPE
                    ' Type: "1" and "2" pass unchanged. Another value returns False but, when the
                    ' IBAN column of the raw line is not empty, is replaced by the result of
                    ' getTypeIBANBBAN; DOB_TYPE and VIR_TYPE are modifiable, so
                    ' Verif_Validite_Donnees_International keeps that replacement.
                    If strDonnee = "1" OrElse strDonnee = "2" Then
                    Else
                        bResultat = False

                        ' on tente de déterminer le type IBAN/BBAN à partir de l'IBAN
                        Dim champsFichier() As String = _strEnregistrementEnCours.Split(";")
                        ' The IBAN column is located by the position of VIR_IBAN or DOB_IBAN in
                        ' the name list, 8 in both layouts, and read from
                        ' _strEnregistrementEnCours, the line as read before
                        ' ajouterChampsManquants rebuilt it.
                        Dim ibanFichier As String
                        If gstrModuleImp = "Virements Internationaux" Then
                            ibanFichier = champsFichier(Array.IndexOf(gstrChampsFichierRem, "VIR_IBAN"))
                        Else
                            ibanFichier = champsFichier(Array.IndexOf(gstrChampsFichier, "DOB_IBAN"))
                        End If
                        If Not General.IsEmpty(ibanFichier, True) Then
                            strDonnee = getTypeIBANBBAN(ibanFichier)
                            If strDonnee = -1 Then
                                strDonnee = String.Empty
                            End If
                        End If
                    End If
                Case Else
                    ' An unknown type code shows a message box and leaves bResultat True, so the
                    ' value is accepted unchanged.
                    frmImport.XtraMessageBoxModal("Erreur dans le nettoyage de la donnée " & strDonnee, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End Select

            Return bResultat
        Catch ex As Exception
            ' An exception during the checks, such as an index past the end of a short raw line in
            ' the "ty" case, makes the value count as invalid.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Classifies an account number by its country prefix: the text TurboDLL.General.CutString
    ''' returns for a length of 2, apostrophes doubled, is looked up as DEV_ISO_PAYS in the PAYS
    ''' table of the PAYSDEVISE database. A match returns 1, no match returns 2, and an exception
    ''' also returns 2.
    ''' </summary>
    Private Function getTypeIBANBBAN(ByVal strIBANBBAN As String) As Integer
        Try
            If CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, "PAYS", "DEV_ISO_PAYS", "DEV_ISO_PAYS = '" & TurboDLL.General.CutString(strIBANBBAN, 2).Replace("'", "''") & "'", False, "")) Is Nothing Then
                Return 2
            End If
            Return 1
        Catch
        End Try
        Return 2
    End Function

    ''' <summary>
    ''' Contrôle de cohérence des données +
    ''' affectation à des variables globales de la valeur en cours pour la donnée
    ''' </summary>
    ''' <param name="strDonneesEnr">Tableau contenant les n données si celles-ci sont valides </param>
    ''' <param name="strNomChamps">Tableau contenant les noms des champs</param>
    Private Function Nettoyage_Donnees_Enr_International(ByRef strDonneesEnr() As String, ByVal strNomChamps() As String) As Boolean
        Dim i As Integer
        'Traitement de chacune des données reçues (nettoyage et vérification de la validité)
        For i = 0 To strDonneesEnr.Length - 1
            Dim strChamp = strNomChamps(i)
            Dim strDonnee = strDonneesEnr(i)
            ' The array element is passed ByRef, so the cleaned value replaces it in the caller's
            ' array; the Boolean result is not used here, and rejected values are caught again
            ' when the Inser_ and CreeRequeteSQL functions validate the fields before building
            ' SQL. strNomChamps needs at least as many names as the array has values.
            Call Verif_Validite_Donnees_International(strNomChamps(i), strDonneesEnr(i))   'Vérification de la validité des données
        Next
        Return True
    End Function

    ''' <summary>
    ''' Retourne les informations associées au champ passé en paramètre (Obligatoire ou non + type et taille)
    ''' </summary>
    ''' <param name="strNomChamp">Nom du champ</param>
    Private Sub Recup_Info_Champ_International(ByVal strNomChamp As String, ByRef bChampOblig As Boolean, ByRef bDonneeModifiable As Boolean, ByRef strTypeDonnee As String, ByRef intTailleChamp As Integer)
        ' Each known name sets four outputs: mandatory, modifiable (whether a failing value may be
        ' repaired rather than blanked or rejected), the type code read by
        ' Nettoyage_Donnee_International, and the size. BENEF_, DOB_ and BQE_ names share one rule
        ' with their VIR_ counterparts. An unknown name shows a message box and leaves the outputs
        ' as the caller initialised them.
        Select Case strNomChamp
            Case "DOB_AGENCE", "VIR_AGENCE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 35
            ' IBAN: optional here and not modifiable, so one over 34 characters or with a
            ' character outside the allowed set becomes a single space; ajouterChampsManquants has
            ' already refused a line with a blank IBAN.
            Case "DOB_IBAN", "VIR_IBAN"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 34
            Case "DOB_TYPE", "VIR_TYPE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "ty"
                intTailleChamp = 1
            Case "BQE_CODEPAYS", "VIR_BQE_CODEPAYS"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 2
            Case "BQE_NOM", "VIR_BQE_NOM"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 35
            Case "BQE_AD1", "BQE_AD2", "BQE_AD3", "VIR_BQE_AD1", "VIR_BQE_AD2", "VIR_BQE_AD3"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 35
            ' The BIC uses the "bi" type, whose wrong-length case empties the value with a warning
            ' instead of failing the field.
            Case "BQE_BIC", "VIR_BQE_BIC"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "bi"
                intTailleChamp = 11
            Case "BENEF_CODE", "VIR_RS"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 35
            Case "BENEF_RS"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 35
            Case "BENEF_AD1", "BENEF_AD2", "BENEF_AD3", "VIR_AD1", "VIR_AD2", "VIR_AD3"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 35
            ' Beneficiary country is mandatory and not modifiable, so a value that is not two
            ' letters rejects the field; Inser_Requete_Coord first fills a blank one from the
            ' IBAN.
            Case "BENEF_CODEPAYS", "VIR_BENEF_CODEPAYS"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "cp"
                intTailleChamp = 2
            Case "BENEF_IDNAT", "VIR_IDNAT"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 17
            Case "BENEF_TEL", "VIR_TEL"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 20
            Case "BENEF_REPERE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 10
            ' Amount: mandatory and not modifiable, so a failure in the "mt" case, such as three
            ' decimals, rejects the field.
            Case "BENEF_MONTANT", "VIR_MONTANT"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mt"
                intTailleChamp = 13
            ' Size 1 is not read by the "mn" check, which accepts lengths 1 and 3.
            Case "BENEF_DEVISE", "VIR_MONNAIE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mn"
                intTailleChamp = 1
            Case "BENEF_REF_OPE", "VIR_REF_OPE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 16
            Case "BENEF_CODEPAYS_BDF", "VIR_CODEPAYS_BDF"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "cp"
                intTailleChamp = 2
            Case "BENEF_MOTIF1", "VIR_MOTIF1", "BENEF_MOTIF2", "BENEF_MOTIF3", "BENEF_MOTIF4", "VIR_MOTIF2", "VIR_MOTIF3", "VIR_MOTIF4"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 35
            Case "BENEF_ECO", "VIR_ECO"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "ec"
                intTailleChamp = 3
            Case "BENEF_FRAIS", "VIR_FRAIS"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "fr"
                intTailleChamp = 2
            Case "BENEF_MODE_REG", "VIR_MODE_REG"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "mr"
                intTailleChamp = 1
            ' Execution date: optional, so a malformed date becomes a space and CreeRequeteSQLRem
            ' writes it as NULL.
            Case "VIR_EXECUTION"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            ' VIR_DEVISE is checked as free text up to 255 characters; ajouterChampsManquants has
            ' turned "E" into "EUR" before this.
            Case "VIR_DEVISE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 255
            ' BENEF_AUTO expects "0" or "-1" through the "bo" type.
            Case "BENEF_AUTO"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "bo"
                intTailleChamp = 1
            Case "BENEF_PERIODICITE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 4
            Case "BENEF_PREMIER_VIR"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            Case "BENEF_NB_VIR"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 4
            Case "BENEF_FIN_VIR"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            Case "BENEF_TOP_DATE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            Case Else
                frmImport.XtraMessageBoxModal("Erreur dans la récupération du champ " & strNomChamp, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Select
    End Sub


    '--------------------------------------------------------------------------
    'BUT : Concernant l'import d'un virement, vérifie que la clé de cette ligne 
    '      n'a pas déjà été enregistrée cad s'il existe déjà un virement comportant
    '      le même code 
    'RETOURNE:
    '       - true ce virement existe déjà dans la collection
    '       - false pas de virement en double
    '--------------------------------------------------------------------------
    Private Function Rem_CollecRem(ByVal CollecRequetesRem As System.Collections.Specialized.ListDictionary, ByVal strCode As String, ByVal strDom As String, ByVal strMontant As String, ByVal strDate As String) As Boolean

        Dim dico As System.Collections.Specialized.ListDictionary
        Dim dicobis As System.Collections.Specialized.ListDictionary

        ' Walks the nesting level by level: beneficiary code, then agency, then the amount key,
        ' then the date key, returning True when the four keys are found in turn and False as soon
        ' as one is missing. The collection itself is built by Inser_Requete_Rem.
        If CollecRequetesRem.Contains(strCode) Then             'existe le beneficiaire
            dico = New System.Collections.Specialized.ListDictionary
            dico = CollecRequetesRem.Item(strCode)

            If dico.Contains(strDom) Then                       'existe la domiciliation
                dicobis = New System.Collections.Specialized.ListDictionary
                dicobis = dico.Item(strDom)

                If dicobis.Contains(strMontant) Then            'existe le montant
                    Dim dicotris As New System.Collections.Specialized.ListDictionary
                    dicotris = dicobis.Item(strMontant)

                    If dicotris.Contains(strDate) Then          'existe le date
                        '********* Rems en double retourne vrai 
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function
    Private Function Bqe_CollecBqe(ByVal CollecRequetesBqe As System.Collections.Specialized.ListDictionary, ByVal strBicBque As String) As Boolean

        ' True when a bank statement is already queued under this BIC.
        If CollecRequetesBqe.Contains(strBicBque) Then
            Return True
        Else
            Return False
        End If
    End Function


    'Fonction verifiant si le code repere est deja associe au DOB_CODE dans la collection
    Private Function Rep_assoc_a_Dom_CollecRep(ByVal CollecRequetesRep As System.Collections.Specialized.ListDictionary, ByVal strCode As String, ByVal strDom As String, ByVal strRep As String) As Boolean

        Dim dico As System.Collections.Specialized.ListDictionary
        Dim dicobis As System.Collections.Specialized.ListDictionary

        ' True when code, agency and repere are found in turn in the three nested levels built by
        ' Inser_Requete_Rep.
        If CollecRequetesRep.Contains(strCode) Then                         'existe le code coordonnees 
            dico = New System.Collections.Specialized.ListDictionary
            dico = CollecRequetesRep.Item(strCode)

            If dico.Contains(strDom) Then                                   'existe la domiciliation
                dicobis = New System.Collections.Specialized.ListDictionary
                dicobis = dico.Item(strDom)

                If dicobis.Contains(strRep) Then                            'existe le repere
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    'Fonction verifiant si le code domiciliation est deja associe au DOB_CODE dans la collection
    Private Function Dom_assoc_a_Code_CollecDom(ByVal CollecRequetesDom As System.Collections.Specialized.ListDictionary, ByVal strCode As String, ByVal strDom As String) As Boolean
        Dim dico As System.Collections.Specialized.ListDictionary
        ' True when the agency is already queued under the beneficiary code in the collection
        ' built by Inser_Requete_Dom and Ajoute_Requete_Dom.
        If CollecRequetesDom.Contains(strCode) Then                         'existe le code coordonnees 
            dico = New System.Collections.Specialized.ListDictionary
            dico = CollecRequetesDom.Item(strCode)
            If dico.Contains(strDom) Then                                   'existe la domiciliation
                Return True
            End If
        End If
        Return False
    End Function



    Private Sub Renseigne_var_globales_Internationales(ByVal strModule As String)
        ' A module name other than the two below leaves the globals as they were.
        Select Case strModule
            Case "Bénéficiaires Internationaux"
                ' Beneficiary layout: no transfer table, so gstrNomTableRem is empty.
                gstrNomTableCoord = "BENEFICIAIRE"
                gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                gstrNomTableRep = "REPERE_BENEFICIAIRE"
                gstrNomTableRem = ""
                gstrNomTableBqe = "BANQUE"

                'Champs de la base
                gstrChampsBase = ("BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_AD3,BENEF_CODEPAYS,BENEF_IDNAT,BENEF_TEL,DOB_IBAN,DOB_TYPE,DOB_AGENCE,BQE_BIC,BQE_NOM,BQE_AD1,BQE_AD2,BQE_AD3,BQE_CODEPAYS,BENEF_REPERE,BENEF_MONTANT,BENEF_DEVISE,BENEF_REF_OPE,BENEF_CODEPAYS_BDF,BENEF_MOTIF1,BENEF_MOTIF2,BENEF_MOTIF3,BENEF_MOTIF4,BENEF_ECO,BENEF_FRAIS,BENEF_MODE_REG").Split(","c)
                gstrChampsBaseRem = Nothing
                ' File and base share one 29-name list: coordinates at 0-7, domiciliation at 8-10
                ' with the agency last, bank at 11-16 with the BIC first and the name at 12,
                ' repere block at 17-28. A count or index of -1 marks a block the layout lacks;
                ' the code above tests the counts against -1 before loading or using a block.
                gintNbreChampsBaseTotal = 29
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 8
                gintIndiceChampsBaseRep = 17
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = 11
                gintIndiceChampsBaseRem = -1
                gintNbreChampsBaseCoord = 8
                gintNbreChampsBaseDom = 3
                gintNbreChampsBaseRep = 12
                gintNbreChampsBaseBqe = 6
                gintNbreChampsBaseRem = -1

                'Champs du fichier d'import
                gstrChampsFichier = ("BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_AD3,BENEF_CODEPAYS,BENEF_IDNAT,BENEF_TEL,DOB_IBAN,DOB_TYPE,DOB_AGENCE,BQE_BIC,BQE_NOM,BQE_AD1,BQE_AD2,BQE_AD3,BQE_CODEPAYS,BENEF_REPERE,BENEF_MONTANT,BENEF_DEVISE,BENEF_REF_OPE,BENEF_CODEPAYS_BDF,BENEF_MOTIF1,BENEF_MOTIF2,BENEF_MOTIF3,BENEF_MOTIF4,BENEF_ECO,BENEF_FRAIS,BENEF_MODE_REG").Split(","c)
                gstrChampsFichierRem = Nothing
                ' Column of the IBAN passed to addRapport for the report line.
                gintPositionChampRIBIBAN = 8

                gintNbreChampsFichierTotal = 29
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 8
                gintIndiceChampsFichierRep = 17
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = 11
                gintIndiceChampsFichierRem = -1
                gintNbreChampsFichierCoord = 8
                gintNbreChampsFichierDom = 3
                gintNbreChampsFichierRep = 12
                gintNbreChampsFichierBqe = 6
                gintNbreChampsFichierRem = -1

                'les noms des champs identifiant
                gstrChampId = "ID_BENEF"
                ' ID_BENEF links coordinates to domiciliations and company links, DOB_CODE links
                ' repere and transfer rows to a domiciliation, ID_BANQUE links to the bank; these
                ' are the values the Integre_Donnees_ functions read back and append to the queued
                ' statements.
                gstrChampIdDom = "DOB_CODE"
                gstrChampIdBqe = "ID_BANQUE"

            Case "Virements Internationaux"
                gstrNomTableCoord = "BENEFICIAIRE"
                gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                ' Transfer layout: no repere table, and transfers go to VIREMENT.
                gstrNomTableRep = ""
                gstrNomTableRem = "VIREMENT"
                gstrNomTableBqe = "BANQUE"

                'Champs de la base
                gstrChampsBase = ("BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_AD3,BENEF_CODEPAYS,BENEF_IDNAT,BENEF_TEL,DOB_IBAN,DOB_TYPE,DOB_AGENCE,BQE_BIC,BQE_NOM,BQE_AD1,BQE_AD2,BQE_AD3,BQE_CODEPAYS").Split(","c)
                ' 29 transfer column names: positions 0-16 mirror the beneficiary blocks under
                ' VIR_ names (BENEF_CODE kept at 0) and 17-28 hold the transfer block from
                ' VIR_MONTANT to VIR_EXECUTION.
                gstrChampsBaseRem = ("BENEF_CODE,VIR_RS,VIR_AD1,VIR_AD2,VIR_AD3,VIR_BENEF_CODEPAYS,VIR_IDNAT,VIR_TEL,VIR_IBAN,VIR_TYPE,VIR_AGENCE,VIR_BQE_BIC,VIR_BQE_NOM,VIR_BQE_AD1,VIR_BQE_AD2,VIR_BQE_AD3,VIR_BQE_CODEPAYS,VIR_MONTANT,VIR_DEVISE,VIR_REF_OPE,VIR_CODEPAYS_BDF,VIR_MOTIF1,VIR_MOTIF2,VIR_MOTIF3,VIR_MOTIF4,VIR_ECO,VIR_FRAIS,VIR_MODE_REG,VIR_EXECUTION").Split(","c)

                ' gstrChampsBase holds 17 names here while the totals say 29, so positions above
                ' 16 must be read from gstrChampsBaseRem.
                gintNbreChampsBaseTotal = 29
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 8
                gintIndiceChampsBaseRep = -1
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = 11
                gintIndiceChampsBaseRem = 17
                gintNbreChampsBaseCoord = 8
                gintNbreChampsBaseDom = 3
                gintNbreChampsBaseRep = -1
                gintNbreChampsBaseBqe = 6
                gintNbreChampsBaseRem = 12

                'Champs du fichier d'import
                gstrChampsFichier = ("BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_AD3,BENEF_CODEPAYS,BENEF_IDNAT,BENEF_TEL,DOB_IBAN,DOB_TYPE,DOB_AGENCE,BQE_BIC,BQE_NOM,BQE_AD1,BQE_AD2,BQE_AD3,BQE_CODEPAYS").Split(","c)
                gintPositionChampRIBIBAN = 8

                ' Same list as gstrChampsBaseRem; Verif_csv_valid checks the header against it and
                ' ajouterChampsManquants names the values with it.
                gstrChampsFichierRem = ("BENEF_CODE,VIR_RS,VIR_AD1,VIR_AD2,VIR_AD3,VIR_BENEF_CODEPAYS,VIR_IDNAT,VIR_TEL,VIR_IBAN,VIR_TYPE,VIR_AGENCE,VIR_BQE_BIC,VIR_BQE_NOM,VIR_BQE_AD1,VIR_BQE_AD2,VIR_BQE_AD3,VIR_BQE_CODEPAYS,VIR_MONTANT,VIR_DEVISE,VIR_REF_OPE,VIR_CODEPAYS_BDF,VIR_MOTIF1,VIR_MOTIF2,VIR_MOTIF3,VIR_MOTIF4,VIR_ECO,VIR_FRAIS,VIR_MODE_REG,VIR_EXECUTION").Split(","c)

                gintNbreChampsFichierTotal = 29
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 8
                gintIndiceChampsFichierRep = -1
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = 11
                gintIndiceChampsFichierRem = 17
                gintNbreChampsFichierCoord = 8
                gintNbreChampsFichierDom = 3
                gintNbreChampsFichierRep = -1
                gintNbreChampsFichierBqe = 6
                gintNbreChampsFichierRem = 12

                'les noms des champs identifiant
                gstrChampId = "ID_BENEF"
                gstrChampIdDom = "DOB_CODE"
                gstrChampIdBqe = "ID_BANQUE"

        End Select
    End Sub


    '-----------------------------------------------------------------------------------------------------------------------------------------
    'BUT : Traite les differentes tables liées par rapport au fichier source (fichier d'import) et met à jour la collection d'enregistrements 
    '      à intégrer s'il manque des données 
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Private Function Traite_Benef_International_Fichier_Source(ByVal strDonneesEnregistrement() As String, ByVal dataTableRecupCodeDomSoc As DataTable, ByVal dataTableRecupCodeDomRep As DataTable,
                                                               ByVal dataTableRecupBqe As DataTable, ByRef strSQLTransaction() As String, ByRef intNumRequete As Integer, ByRef CollectionRequetesDom As System.Collections.Specialized.ListDictionary,
                                                               ByRef CollectionRequetesSoc As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesRep As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByVal intNumEnregCourant As Integer, ByRef strMessageErreur As String) As Boolean


        'déclaration des variables contenant les requetes générique
        Dim strSQLRequeteCoordComm As String = ""
        ' Compares one record with the existing rows loaded by Importe_International_v2 and with
        ' the pending collections, and queues the statements that are missing: coordinates in
        ' strSQLTransaction, domiciliations, company links, repere and bank rows in ListDictionary
        ' collections keyed by beneficiary code. Statements start from generic INSERT prefixes
        ' assembled below; identifiers they need are appended later by the Integre_Donnees_
        ' functions. An exception, including those thrown on a field that fails validation,
        ' becomes strMessageErreur and a False result.
        Dim strSQLRequeteDomComm As String = ""
        Dim strSQLRequeteSocComm As String = ""
        Dim strSQLRequeteRepComm As String = ""
        Dim strSQLRequeteBqeComm As String = ""

        'définition des variables permettant de rechercher si l'enregistrement de la table est déjà présent dans la base
        Dim strRecupCodeDomSoc() As DataRow = Nothing       'contient les données de la table recherchée et fournies par la requête
        Dim strCritereTri As String = ""
        'contient le tri que l'on fait sur les données récupérées de la table
        Dim strCritereTriCoord As String = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"

        Dim i As Integer
        Dim strNomChampErreur As String = ""

        Try
            'REQUETE GENERIQUE DES COORDONNEES -> cas ou la coordonée existe c'est unique mais où si elle n'existe pas on devra aller plus loin pour remplir les autres tables liées 

            'requete coordonnées
            strSQLRequeteCoordComm = "INSERT INTO " & gstrNomTableCoord & " (" & gstrChampsBase(gintIndiceChampsBaseCoord)

            ' Coordinates prefix, e.g. "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, ...,
            ' BENEF_TEL) VALUES (" with the 8 columns of the block; Inser_Requete_Coord appends
            ' the values and closes it.
            For i = gintIndiceChampsBaseCoord + 1 To gintIndiceChampsBaseCoord + gintNbreChampsBaseCoord - 1
                strSQLRequeteCoordComm = strSQLRequeteCoordComm & ", " & gstrChampsBase(i)
            Next

            strSQLRequeteCoordComm = strSQLRequeteCoordComm & ") VALUES ("

            'requete domiciliation
            strSQLRequeteDomComm = "INSERT INTO " & gstrNomTableDom & " (" & gstrChampsBase(gintIndiceChampsBaseDom)

            For i = gintIndiceChampsBaseDom + 1 To gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1
                strSQLRequeteDomComm = strSQLRequeteDomComm & ", " & gstrChampsBase(i)
            Next

            ' The domiciliation prefix lists ID_BENEF and ID_BANQUE after the three block columns;
            ' CreeRequeteSQLDom adds three values each followed by ", ", and Integre_Donnees_Dom
            ' ends it with "'id_benef', 'id_banque');".
            strSQLRequeteDomComm = strSQLRequeteDomComm & ", " & gstrChampId & ", " & gstrChampIdBqe & ") VALUES ("

            If gintNbreChampsBaseRep <> -1 Then


                'requete repere 
                strSQLRequeteRepComm = "INSERT INTO " & gstrNomTableRep & " (" & gstrChampsBase(gintIndiceChampsBaseRep)

                For i = gintIndiceChampsBaseRep + 1 To gintIndiceChampsBaseRep + gintNbreChampsBaseRep - 1

                    strSQLRequeteRepComm = strSQLRequeteRepComm & ", " & gstrChampsBase(i)
                Next

                ' The repere prefix ends with ID_BENEF and DOB_CODE, supplied by
                ' Integre_Donnees_Rep once the beneficiary and its domiciliation exist.
                strSQLRequeteRepComm = strSQLRequeteRepComm & ", " & gstrChampId & ", " & gstrChampIdDom & ") VALUES ("
            End If

            'requete societe
            strSQLRequeteSocComm = "INSERT INTO " & gstrNomTableSoc & " (SOC_CODE, " & gstrChampId & ") VALUES ("

            'requete banque
            If gintNbreChampsBaseBqe <> -1 Then
                ' Bank prefix over the 6 bank columns; CreeRequeteSQLBqe completes it, since
                ' BANQUE rows need no identifier from another table.
                strSQLRequeteBqeComm = "INSERT INTO " & gstrNomTableBqe & " (" & gstrChampsBase(gintIndiceChampsBaseBqe)

                For i = gintIndiceChampsBaseBqe + 1 To gintIndiceChampsBaseBqe + gintNbreChampsBaseBqe - 1
                    strSQLRequeteBqeComm = strSQLRequeteBqeComm & ", " & gstrChampsBase(i)
                Next
                strSQLRequeteBqeComm = strSQLRequeteBqeComm & ") VALUES ("
            End If


            'Vérifie si le code coordonnées existe déjà, ainsi que le code domiciliation associé, ou s'ils ont déjà été ajoutés à la collections. Cette collection contient les codes déjà inséré
            strCritereTri = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'"
            ' Looks up the code among stored beneficiaries that have both a domiciliation and a
            ' company link, as loaded by the join at start.
            strRecupCodeDomSoc = dataTableRecupCodeDomSoc.Select(strCritereTri, strCritereTriCoord)

            ' Beneficiary already stored: the coordinates are not queued again, and this branch
            ' can add at most a domiciliation and a company link.
            If strRecupCodeDomSoc IsNot Nothing AndAlso strRecupCodeDomSoc.Length <> 0 Then 'Les données existent déjà , on ne rajoute que la domicilliation + associations avec coord et soc si non déja faites

                'gère le cas où le compte est ajouté à la société déjà en base
                gstrMessageRapport &= If(General.IsEmpty(gstrMessageRapport, True), "", ",") & "Coordonnée déjà insérée"

                'on vérifie que l'association avec la domiciliation et la société à déjà été faite ou non
                strCritereTri = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'" _
                    & " AND " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "'" _
                    & " AND SOC_CODE = '" & gstrNumSocImp & "'"

                ' Has this agency already been linked to this beneficiary for the current company
                ' gstrNumSocImp? If so, nothing more is queued for coordinates, domiciliation or
                ' company.
                Dim strRequeteDomSocRecup() As DataRow = dataTableRecupCodeDomSoc.Select(strCritereTri, strCritereTriCoord)


                If strRequeteDomSocRecup Is Nothing OrElse strRequeteDomSocRecup.Length = 0 Then
                    ' L'association du code coordonnées avec la domiciliation + société n'existe pas en base , il faut vérifier s'ils ont déjà été ajoutés à la collections, cette collection contient les codes domiciliations+banques déjà isérées


                    ' donc :
                    ' 1 - si l'association existe déjà , on ne fait rien
                    ' 2 - si l'association n'existe pas en base , il faut vérifier s'il a déjà été ajouté à la collection 
                    '     -> si oui , on ne fait rien 
                    '     -> si non , on l'ajoute à la collection 
                    If Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) Then

                        ' The code already has queued domiciliations from earlier lines, so the
                        ' agency is added beside them when no stored row links code and agency,
                        ' whatever the company.
                        If CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then ' le code coordonées est déjà associé à d'autres codes domiciliations dans la collection -> cas 2 
                            strCritereTri = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'" _
                                & " AND " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "'"

                            Dim strRequeteDomSocRecupBis() As DataRow = dataTableRecupCodeDomSoc.Select(strCritereTri, strCritereTriCoord)


                            If strRequeteDomSocRecupBis Is Nothing OrElse strRequeteDomSocRecupBis.Length = 0 Then ' pas d'association avec le code domiciliation -> cas 2

                                If Not Ajoute_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                                    Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                                End If
                            End If

                        Else ' il n'y a pas de domiciliation associée au code coordonnée 

                            ' No queued domiciliation for this code yet: the next checks decide
                            ' whether a company link must be queued as well.
                            strCritereTri = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'" _
                                & " AND SOC_CODE = '" & gstrNumSocImp & "'"

                            Dim strRequeteDomSocRecupBis() As DataRow = dataTableRecupCodeDomSoc.Select(strCritereTri, strCritereTriCoord)

                            ' A stored link to the current company exists for the code, so the
                            ' domiciliation for this agency is queued as a new code entry in
                            ' CollectionRequetesDom.
                            If strRequeteDomSocRecupBis IsNot Nothing AndAlso strRequeteDomSocRecupBis.Length <> 0 Then 'Il y a une association avec la société mais pas avec la domiciliation -> cas 1 , on ajoute si domiciliation dans la collection

                                'peut arriver si on a deux associations avec deux dom/code mais avec la même créée avec une soc mais pas l'autre et qu'on a importer une fois 

                                If Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                                    Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))

                                End If
                            Else ' Il n'y a pas d'association avec la société ni avec le coord code dom -> cas 2 (prendre en compte le cas ou on a qu'une association avec la société mais pas avec le code domiciliation sans doute très rare)

                                ' No stored link to the current company: one is queued unless an
                                ' earlier line already did it.
                                If Not CollectionRequetesSoc.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then ' l'enregistrement n'a pas été traité, la société doit être aussi traitera
                                    Inser_Requete_Soc(CollectionRequetesSoc, strSQLRequeteSocComm, strDonneesEnregistrement)
                                End If

                                'ajout éventuel de la domiciliation sur le code coord deja present en base

                                strCritereTri = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'" _
                                    & " AND " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "'"

                                strRequeteDomSocRecup = dataTableRecupCodeDomSoc.Select(strCritereTri, strCritereTriCoord)

                                ' The domiciliation is queued when no stored row links this code
                                ' and this agency.
                                If strRequeteDomSocRecup Is Nothing OrElse strRequeteDomSocRecup.Length = 0 Then

                                    If Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                                        Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Else 'le code coordonnée n'existe pas donc , on ajoute les quatres tables : il est obligatoirement dans la collection des coordonnées aussi on ne teste pas s'il y existe déjà une domiciliation , on ajoute tout

                ' New beneficiary not seen earlier in the file: coordinates, domiciliation and
                ' company link are queued together.
                If Not CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then ' l'enregistrement n'a pas été traité, la coordonée et la société doit être aussi traitera

                    ' On a field failure Inser_Requete_Coord removes the statement it had started,
                    ' and the record is reported through message 1009 with the field name and
                    ' record number.
                    If Not Inser_Requete_Coord(strSQLTransaction, strSQLRequeteCoordComm, strDonneesEnregistrement, intNumRequete, strNomChampErreur) Then
                        Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                    End If

                    If Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                        Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                    End If

                    Inser_Requete_Soc(CollectionRequetesSoc, strSQLRequeteSocComm, strDonneesEnregistrement)
                    ' intNumRequete advances after the coordinate, domiciliation and company steps
                    ' succeed, so the next new beneficiary writes to the next slot of
                    ' strSQLTransaction.
                    intNumRequete += 1

                Else
                    'cas des doublons dans le fichier on rajoute uniquement si l'association dom/banque n'a pas deja été faite  


                    If Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) Then

                        ' Same beneficiary seen earlier in the file: the agency is added to its
                        ' queued entry unless already there.
                        If Not Ajoute_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                            Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                        End If
                    End If

                End If

            End If

            '*************************************************************************************************************************************
            'traitement des données du repere
            If Not Test_et_Inser_Req_Rep(CollectionRequetesRep, strSQLRequeteRepComm, strDonneesEnregistrement, strNomChampErreur, dataTableRecupCodeDomRep) Then
                ' Repere queuing runs for stored and new beneficiaries alike;
                ' Test_et_Inser_Req_Rep does nothing in the transfer layout or when
                ' gstrNomGroupeImport is blank.
                Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
            End If

            '*************************************************************************************************************************************
            'traitement des données de la banque
            If Not Test_et_Inser_Req_Bqe(CollectionRequetesBqe, strSQLRequeteBqeComm, strDonneesEnregistrement, strNomChampErreur, dataTableRecupBqe) Then
                ' The bank is queued when BQE_NOM is filled and the BIC is neither stored nor
                ' queued.
                Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
            End If

            Return True
        Catch ex As Exception
            ' The caller adds this text to the report and skips the rest of the record.
            strMessageErreur = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Queues one transfer unless an identical one is stored or already queued. The INSERT prefix
    ''' covers the 29 transfer columns plus seven extra ones; the stored-row check filters the
    ''' transfer DataTable on agency, company, amount, execution date (IS NULL when blank) and
    ''' beneficiary code. A duplicate is skipped silently with True; a field failing validation in
    ''' CreeRequeteSQLRem ends in False with message 1009 in strMessageErreur.
    ''' </summary>
    Private Function Traite_Vir_Fichier_Source(ByVal strDonneesEnregistrement() As String, ByVal dataTableRecupCodeDomSocMontantDate As DataTable, ByRef CollectionRequetesRem As System.Collections.Specialized.ListDictionary,
                                               ByVal intNumEnregCourant As Integer, ByRef strMessageErreur As String) As Boolean


        'déclaration des variables contenant les requetes générique
        Dim strSQLRequeteRemComm As String = ""

        'définition des variables permettant de rechercher si l'enregistrement de la table est déjà présent dans la base
        Dim strRecupCodeDomSocMontantDate() As DataRow = Nothing       'contient les données de la table recherchée et fournies par la requête
        Dim strCritereTriRem As String = ""
        'contient le tri que l'on fait sur les données récupérées de la table
        Dim strCritereTriCoord As String = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"

        Dim i As Integer
        Dim strNomChampErreur As String = ""

        Try
            'REM 
            strSQLRequeteRemComm = "INSERT INTO " & gstrNomTableRem & " (" & gstrChampsBaseRem(gintIndiceChampsBaseCoord)
            ' Runs from position 1 to 28, so the column list covers the whole of gstrChampsBaseRem
            ' and not just the coordinates block.
            For i = gintIndiceChampsBaseCoord + 1 To gintIndiceChampsBaseRem + gintNbreChampsBaseRem - 1
                strSQLRequeteRemComm = strSQLRequeteRemComm & ", " & gstrChampsBaseRem(i)
            Next
            ' VIR_NBDECIMALE, VIR_REPERE and VIR_MODULE receive the fixed "'2', NULL, 0, " from
            ' CreeRequeteSQLRem; SOC_CODE and the three identifiers are appended by
            ' Integre_Donnees_Rem.
            strSQLRequeteRemComm = strSQLRequeteRemComm & ", VIR_NBDECIMALE, VIR_REPERE, VIR_MODULE, SOC_CODE, " & gstrChampId & ", " & gstrChampIdDom & ", " & gstrChampIdBqe & ") VALUES ("

            ' Example filter with a blank execution date: VIR_AGENCE = 'X' AND SOC_CODE = 'S' AND
            ' VIR_MONTANT = '100,50' AND VIR_EXECUTION IS NULL AND BENEF_CODE = 'B'.
            strCritereTriRem = gstrChampsBaseRem(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "'" _
                    & " AND SOC_CODE = '" & gstrNumSocImp & "'" _
                    & " AND " & gstrChampsBaseRem(gintIndiceChampsBaseRem) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierRem) & "'" _
                    & " AND " & gstrChampsBaseRem(gintIndiceChampsBaseRem + gintNbreChampsBaseRem - 1) _
                    & IIf(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim() = "", " IS NULL AND ", " = '" & strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1) & "' AND ") _
                    & gstrChampsBaseRem(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'"


            strRecupCodeDomSocMontantDate = dataTableRecupCodeDomSocMontantDate.Select(strCritereTriRem, strCritereTriCoord)

            If strRecupCodeDomSocMontantDate Is Nothing OrElse strRecupCodeDomSocMontantDate.Length = 0 Then

                ' The collection check uses the code, agency, amount and date of this line,
                ' mirroring the database check above before the statement is built.
                If Not Rem_CollecRem(CollectionRequetesRem, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1), strDonneesEnregistrement(gintIndiceChampsFichierRem), strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1)) Then
                    If Not Inser_Requete_Rem(CollectionRequetesRem, strSQLRequeteRemComm, strDonneesEnregistrement, strNomChampErreur) Then
                        Throw New Exception(MessErreur.MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                    End If
                End If

            End If

            Return True
        Catch ex As Exception
            strMessageErreur = ex.Message
            Return False
        End Try
    End Function

    '----------------------------------------------------------------------------------------------------
    'BUT: Appel des fonctionalités permettant d'insérer les données en base
    '----------------------------------------------------------------------------------------------------
    Private Function Integre_Donnees_Internationales_Base_Cible_v2(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByRef strSQLTransaction() As String,
                                                                   ByRef CollectionRequetesDom As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesSoc As System.Collections.Specialized.ListDictionary,
                                                                   ByRef CollectionRequetesRep As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesRem As System.Collections.Specialized.ListDictionary,
                                                                   ByRef CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByRef intEnrCoordCrees As Integer, ByRef intEnrDomCrees As Integer,
                                                                   ByRef intEnrSocCrees As Integer, ByRef intEnrRepCrees As Integer, ByRef intEnrRemCrees As Integer, ByRef intEnrBqeCrees As Integer, ByRef strMessageErreur As String) As Boolean
        ' Runs the queues in a fixed order because later tables need identifiers of earlier ones
        ' read back from the database: coordinates first, then banks, then domiciliations (which
        ' need ID_BENEF and ID_BANQUE), then company links, repere rows and transfers (which need
        ' ID_BENEF, DOB_CODE for repere and transfers, ID_BANQUE for transfers). The first failure
        ' stops the sequence with message 1009, after the earlier steps have already been sent to
        ' ExecuterTransaction.
        Try
            'integration des données en base


            'coordonnées
            If strSQLTransaction IsNot Nothing AndAlso strSQLTransaction.Length <> 0 Then
                If strSQLTransaction IsNot Nothing AndAlso strSQLTransaction.Length <> 0 Then
                    ' The value ExecuterTransaction returns becomes the created-coordinates
                    ' counter shown in the recap.
                    intEnrCoordCrees = Fonctions_gestion_bdd.ExecuterTransaction(strSQLTransaction, objConnImp, Nothing, False)
                End If
            End If

            'banques
            If Not Integre_Donnees_Banque(strDonneesEnregistrement, objConnImp, CollectionRequetesBqe, intEnrBqeCrees, strMessageErreur) Then
                Throw New Exception(MessErreur.MessageErreur(1009, strMessageErreur, ""))
            End If

            'domiciliations
            If Not Integre_Donnees_Dom(strDonneesEnregistrement, objConnImp, CollectionRequetesDom, intEnrDomCrees, strMessageErreur) Then
                Throw New Exception(MessErreur.MessageErreur(1009, strMessageErreur, ""))
            End If

            'sociétés 
            If Not Integre_Donnees_Soc(strDonneesEnregistrement, objConnImp, CollectionRequetesSoc, intEnrSocCrees, strMessageErreur) Then
                Throw New Exception(MessErreur.MessageErreur(1009, strMessageErreur, ""))
            End If

            'repere 
            If Not Integre_Donnees_Rep(strDonneesEnregistrement, objConnImp, CollectionRequetesRep, intEnrRepCrees, strMessageErreur) Then
                Throw New Exception(MessErreur.MessageErreur(1009, strMessageErreur, ""))
            End If

            'remises
            If Not Integre_Donnees_Rem(strDonneesEnregistrement, objConnImp, CollectionRequetesRem, intEnrRemCrees, strMessageErreur) Then
                Throw New Exception(MessErreur.MessageErreur(1009, strMessageErreur, ""))
            End If
            Return True
        Catch ex As Exception
            strMessageErreur = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the queued bank statements, already complete, into an array in collection order and
    ''' runs them through one ExecuterTransaction call; with no queued bank the call is skipped and
    ''' the counter keeps the caller's value.
    ''' </summary>
    Private Function Integre_Donnees_Banque(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByVal CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByRef intEnrBqeCrees As Integer, ByRef strMessageErreur As String) As Boolean
        Try
            If CollectionRequetesBqe.Count <> 0 Then ' si on a rajouter des requetes bqe

                Dim enregCollec As System.Collections.DictionaryEntry
                Dim tabRequete() As String = Nothing

                Dim ii As Integer = 0 'indice du tableau de requete à integrer
                Dim indiceTab As Integer = 0
                For Each enregCollec In CollectionRequetesBqe          ' parcours de la collection contenant les requetes pour la bqe
                    ' The array grows by one slot per statement; ii and indiceTab move together.
                    ReDim Preserve tabRequete(indiceTab)

                    tabRequete(ii) = enregCollec.Value
                    ii = ii + 1
                    indiceTab = ii

                Next
                intEnrBqeCrees = Fonctions_gestion_bdd.ExecuterTransaction(tabRequete, objConnImp, Nothing, False)

            End If

            Return True

        Catch ex As Exception

            strMessageErreur = ex.Message
            Return False

        End Try

    End Function


    ''' <summary>
    ''' Completes and runs the queued domiciliation statements. A queued beneficiary code gives
    ''' ID_BENEF from the stored coordinates, then the BIC keys under its agencies give ID_BANQUE
    ''' from the stored banks, and "'id_benef', 'id_banque');" is appended. A code or BIC not found
    ''' in the database is skipped without error, so its domiciliation is not created.
    ''' </summary>
    Private Function Integre_Donnees_Dom(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection,
                                         ByVal CollectionRequetesDom As System.Collections.Specialized.ListDictionary,
                                         ByRef intEnrDomCrees As Integer, ByRef strMessageErreur As String) As Boolean
        Try
            If CollectionRequetesDom.Count <> 0 Then        ' si des requetes pour le dom
                Dim enregCollec As System.Collections.DictionaryEntry
                Dim tabRequete() As String = Nothing
                Dim indiceTab As Integer = 0
                Dim index As Integer = 0
                Dim fldId As System.Collections.DictionaryEntry
                Dim dataDomId As DataView
                Dim dataId As Long
                Dim strId As String
                Dim fldIdBqe As System.Collections.DictionaryEntry
                Dim dataBqeId As DataView
                Dim dataBqeIdLong As Long
                Dim strBqeId As String

                'construction d'un dataView des coordonnées triées suivant leur code
                dataDomId = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampId & ", " & gstrChampsBase(gintIndiceChampsBaseCoord) & " FROM " & gstrNomTableCoord & ";", gstrNomTableCoord, objConnImp)
                ' DataView.Find searches on the Sort column, so sorting by beneficiary code lets
                ' Find take a code as key and return the row index, or -1 when absent.
                dataDomId.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)

                'construction d'un dataView des bqe triées suivant leur code
                dataBqeId = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampIdBqe & ", " & gstrChampsBase(gintIndiceChampsBaseBqe) & " FROM " & gstrNomTableBqe & ";", gstrNomTableBqe, objConnImp)
                ' Banks are sorted by BIC so Find can take the BIC key of the innermost level.
                dataBqeId.Sort = gstrChampsBase(gintIndiceChampsBaseBqe)
                For Each enregCollec In CollectionRequetesDom          ' parcours de la collection contenant les requetes pour le dom
                    Dim index1 As Integer = -1
                    index1 = dataDomId.Find(enregCollec.Key)
                    If index1 <> -1 Then
                        Dim collecImb1 As New System.Collections.Specialized.ListDictionary
                        Dim collecImb2 As New System.Collections.Specialized.ListDictionary
                        dataId = dataDomId.Item(index1).Row(gstrChampId)
                        strId = dataId.ToString
                        strId = "'" & strId & "', "
                        ' fldIdBqe walks the agency level and fldId the BIC level below it;
                        ' fldId.Value is the statement text from CreeRequeteSQLDom.
                        For Each fldIdBqe In CType(enregCollec.Value, System.Collections.Specialized.ListDictionary)
                            For Each fldId In CType(fldIdBqe.Value, System.Collections.Specialized.ListDictionary)
                                index1 = dataBqeId.Find(fldId.Key)
                                If index1 <> -1 Then
                                    dataBqeIdLong = dataBqeId(index1).Row(gstrChampIdBqe)
                                    strBqeId = dataBqeIdLong.ToString
                                    strBqeId = "'" & strBqeId & "');"
                                    ReDim Preserve tabRequete(indiceTab)
                                    ' Example: the prefix with its three values, plus "'12', " and
                                    ' "'7');", gives a complete statement with ID_BENEF 12 and
                                    ' ID_BANQUE 7.
                                    tabRequete(index) = fldId.Value & strId & strBqeId
                                    index = index + 1
                                    indiceTab = index
                                End If
                            Next
                        Next
                    End If
                Next
                intEnrDomCrees = Fonctions_gestion_bdd.ExecuterTransaction(tabRequete, objConnImp, Nothing, False)
            End If
            Return True

        Catch ex As Exception
            strMessageErreur = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Completes and runs queued repere statements: the beneficiary code gives ID_BENEF, then the
    ''' agency key gives DOB_CODE from a domiciliation view filtered on that ID_BENEF, and
    ''' "'id_benef', 'dob_code');" is appended to the statements under it. Codes or agencies not
    ''' found in the database are skipped. It runs after Integre_Donnees_Dom so that domiciliations
    ''' created by this import can be found.
    ''' </summary>
    Private Function Integre_Donnees_Rep(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection,
                                         ByVal CollectionRequetesRep As System.Collections.Specialized.ListDictionary,
                                         ByRef intEnrRepCrees As Integer, ByRef strMessageErreur As String) As Boolean

        Try
            If CollectionRequetesRep.Count <> 0 Then                        ' s'il y a des requetes pour le rep
                Dim enregCollecRep As System.Collections.DictionaryEntry
                Dim tabRequeteRep() As String = Nothing

                Dim indiceTabRep As Integer = 0
                Dim indexRep As Integer = 0

                Dim dataDomId As DataView
                Dim dataId As Long
                Dim strId As String

                'construction d'un dataView des coordonnées triées suivant leur code
                'ATTENTION : faire à chaque fois car bcp plus rapide
                dataDomId = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampId & ", " & gstrChampsBase(gintIndiceChampsBaseCoord) & " FROM " & gstrNomTableCoord & ";", gstrNomTableCoord, objConnImp)
                dataDomId.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)


                For Each enregCollecRep In CollectionRequetesRep          ' parcours de la collection contenant les requetes pour la rep
                    Dim index1 As Integer = -1
                    index1 = dataDomId.Find(enregCollecRep.Key) 'cherche si l'enregistrement à pour code enregcollecRequeteRep.key 
                    If index1 <> -1 Then                                        ' si on a trouve le code coordonnee dans la table gstrNomTableCoord
                        Dim collecImb1 As New System.Collections.Specialized.ListDictionary
                        collecImb1 = enregCollecRep.Value

                        dataId = dataDomId.Item(index1).Row(gstrChampId)
                        strId = dataId.ToString

                        Dim dataDomIdLong As Long
                        Dim strDomId As String
                        Dim fldIdDom As System.Collections.DictionaryEntry
                        Dim dataDomIdTmp As DataView

                        'récupération du dataview des domiciliations triées suivant leur id
                        '-> nécessaire pour extraire du dataView l'indice correspondant au domiciliation Id
                        dataDomIdTmp = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampIdDom & ", " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " FROM " & gstrNomTableDom & " WHERE " & gstrNomTableDom & "." & gstrChampId & "=" & strId & ";", gstrNomTableDom, objConnImp)
                        ' Filtering on ID_BENEF first ties the agency lookup to this beneficiary's
                        ' domiciliations; the view is sorted by agency so Find can use the agency
                        ' key.
                        dataDomIdTmp.Sort = gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1)

                        For Each fldIdDom In collecImb1
                            index1 = dataDomIdTmp.Find(fldIdDom.Key)

                            If index1 <> -1 Then                         ' si la domiciliation existe base de données

                                Dim collecReperes As New System.Collections.Specialized.ListDictionary
                                dataDomIdLong = dataDomIdTmp.Item(index1).Row(gstrChampIdDom)
                                strDomId = dataDomIdLong.ToString

                                For Each collec3 As System.Collections.DictionaryEntry In CType(fldIdDom.Value, System.Collections.Specialized.ListDictionary)

                                    ReDim Preserve tabRequeteRep(indiceTabRep)
                                    ' strId stays unquoted above because it also serves in the
                                    ' numeric WHERE filter of the domiciliation view; the quotes
                                    ' are added here, giving "'12', '34');" after the repere
                                    ' values.
                                    tabRequeteRep(indexRep) = collec3.Value & "'" & strId & "', '" & strDomId & "');"
                                    indexRep = indexRep + 1
                                    indiceTabRep = indexRep
                                Next

                            End If
                        Next
                    End If
                Next

                intEnrRepCrees = Fonctions_gestion_bdd.ExecuterTransaction(tabRequeteRep, objConnImp, Nothing, False)

            End If

            Return True

        Catch ex As Exception

            strMessageErreur = ex.Message
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Completes queued company links with the beneficiary identifier found by code, appending
    ''' "'id');", and runs them; codes missing from the coordinates table are skipped.
    ''' </summary>
    Private Function Integre_Donnees_Soc(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByVal CollectionRequetesSoc As System.Collections.Specialized.ListDictionary, ByRef intEnrSocCrees As Integer, ByRef strMessageErreur As String) As Boolean
        Try

            If CollectionRequetesSoc.Count <> 0 Then                        ' s'il y a des requetes pour les sociétés

                Dim enregCollecSoc As System.Collections.DictionaryEntry
                Dim tabRequeteSoc() As String = Nothing
                Dim dataDomId As DataView
                Dim dataId As Long
                Dim strId As String
                Dim indiceTab As Integer = 0
                Dim index As Integer = 0

                'construction d'un dataView des coordonnées triées suivant leur code
                dataDomId = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampId & ", " & gstrChampsBase(gintIndiceChampsBaseCoord) & " FROM " & gstrNomTableCoord & ";", gstrNomTableCoord, objConnImp)
                dataDomId.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)


                For Each enregCollecSoc In CollectionRequetesSoc          ' parcours de la collection contenant les requetes pour les sociétés
                    Dim index1 As Integer = -1
                    index1 = dataDomId.Find(enregCollecSoc.Key)

                    If index1 <> -1 Then
                        dataId = dataDomId.Item(index1).Row(gstrChampId)
                        strId = dataId.ToString
                        strId = "'" & strId & "');"
                        ReDim Preserve tabRequeteSoc(indiceTab)
                        ' Example: "INSERT INTO SOCIETE_BENEFICIAIRE (SOC_CODE, ID_BENEF) VALUES
                        ' (" plus "'S', " plus "'12');".
                        tabRequeteSoc(index) = enregCollecSoc.Value & strId
                        indiceTab = indiceTab + 1
                        index = indiceTab

                    End If
                Next
                intEnrSocCrees = Fonctions_gestion_bdd.ExecuterTransaction(tabRequeteSoc, objConnImp, Nothing, False)
            End If
            Return True
        Catch ex As Exception
            strMessageErreur = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Completes and runs queued transfers, walking the code, agency, BIC, amount and date levels:
    ''' the code gives ID_BENEF, the agency gives DOB_CODE within that beneficiary's domiciliations,
    ''' the BIC gives ID_BANQUE, and statements at the date level receive "'soc', 'id_benef',
    ''' 'dob_code', 'id_banque');". A key missing from the database at the code, agency or BIC level
    ''' skips the transfers below it. It depends on coordinates, banks and domiciliations written
    ''' earlier in the same integration.
    ''' </summary>
    Private Function Integre_Donnees_Rem(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByVal CollectionRequetesRem As System.Collections.Specialized.ListDictionary, ByRef intEnrRemCrees As Integer, ByRef strMessageErreur As String) As Boolean
        Try

            If CollectionRequetesRem.Count <> 0 Then                        ' s'il y a des requetes pour les remises

                Dim enregCollecRem As System.Collections.DictionaryEntry
                Dim tabRequeteRem() As String = Nothing

                Dim indiceTabRem As Integer = 0             'contient le nombre d'enregistrements dont il faut intégrer la table des virements
                Dim indexRem As Integer = 0

                Dim dataDomId As DataView
                Dim dataId As Long
                Dim strId As String

                'construction d'un dataView des coordonnées triées suivant leur code
                dataDomId = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampId & ", " & gstrChampsBaseRem(gintIndiceChampsBaseCoord) & " FROM " & gstrNomTableCoord & ";", gstrNomTableCoord, objConnImp)
                ' BENEF_CODE sits at position 0 in both name arrays, so sorting on
                ' gstrChampsBaseRem here matches the coordinates column.
                dataDomId.Sort = gstrChampsBaseRem(gintIndiceChampsBaseCoord)

                'construction d'un dataView des bqe triées suivant leur code
                Dim dataBqeId As DataView
                dataBqeId = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampIdBqe & ", " & gstrChampsBase(gintIndiceChampsBaseBqe) & " FROM " & gstrNomTableBqe & ";", gstrNomTableBqe, objConnImp)
                dataBqeId.Sort = gstrChampsBase(gintIndiceChampsBaseBqe)

                For Each enregCollecRem In CollectionRequetesRem          ' parcours de la collection contenant les requetes pour la remise
                    Dim index1 As Integer = -1
                    index1 = dataDomId.Find(enregCollecRem.Key) 'cherche si l'enregistrement à pour code enregcollecRequeteRem.key 
                    If index1 <> -1 Then                                        ' si on a trouve le code coordonnee dans la table gstrNomTableCoord

                        Dim collecImb1 As New System.Collections.Specialized.ListDictionary
                        collecImb1 = enregCollecRem.Value
                        Dim collecImb2 As System.Collections.Specialized.ListDictionary

                        Dim dataDomIdLong As Long
                        Dim strDomId As String

                        dataId = dataDomId.Item(index1).Row(gstrChampId)
                        strId = dataId.ToString

                        'récupération du dataview des domiciliations triées suivant leur id
                        '-> nécessaire pour extraire du dataView l'indice correspondant au domiciliation Id
                        Dim dataDomIdTmp As DataView
                        dataDomIdTmp = Fonctions_gestion_bdd.Recuperer_DataView("SELECT " & gstrChampIdDom & ", " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " FROM " & gstrNomTableDom & " WHERE " & gstrNomTableDom & "." & gstrChampId & "=" & strId & ";", gstrNomTableDom, objConnImp)
                        dataDomIdTmp.Sort = gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1)

                        For Each fldIdDom As System.Collections.DictionaryEntry In collecImb1
                            index1 = dataDomIdTmp.Find(fldIdDom.Key)

                            If index1 <> -1 Then                         ' si la domiciliation existe base de données
                                Dim collecMontant1 As New System.Collections.Specialized.ListDictionary
                                Dim collectAxes5 As New System.Collections.Specialized.ListDictionary
                                dataDomIdLong = dataDomIdTmp.Item(index1).Row(gstrChampIdDom)
                                strDomId = dataDomIdLong.ToString

                                collecMontant1 = fldIdDom.Value

                                For Each collecbqe As System.Collections.DictionaryEntry In collecMontant1
                                    Dim dataBqeIdLong As Long
                                    Dim strBqeId As String

                                    index1 = dataBqeId.Find(collecbqe.Key)

                                    If index1 <> -1 Then              'si la banque existe
                                        dataBqeIdLong = dataBqeId.Item(index1).Row(gstrChampIdBqe)
                                        strBqeId = dataBqeIdLong.ToString
                                        collecImb2 = collecbqe.Value

                                        For Each collecimb3 As System.Collections.DictionaryEntry In collecImb2
                                            Dim collectAxe1 As New System.Collections.Specialized.ListDictionary

                                            For Each fldAxe1 As System.Collections.DictionaryEntry In CType(collecimb3.Value, System.Collections.Specialized.ListDictionary)

                                                ReDim Preserve tabRequeteRem(indiceTabRem)
                                                ' gstrNumSocImp fills SOC_CODE, the first of the
                                                ' four trailing columns named in the prefix built by
                                                ' Traite_Vir_Fichier_Source.
                                                tabRequeteRem(indexRem) = fldAxe1.Value & "'" & gstrNumSocImp & "', '" & strId & "', '" & strDomId & "', '" & strBqeId & "');"
                                                indexRem = indexRem + 1
                                                indiceTabRem = indexRem

                                            Next
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
                intEnrRemCrees = Fonctions_gestion_bdd.ExecuterTransaction(tabRequeteRem, objConnImp, Nothing, False)

            End If
            Return True
        Catch ex As Exception
            strMessageErreur = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Queues a repere statement for this record when the layout has a repere block and
    ''' gstrNomGroupeImport is not blank, unless the database or CollectionRequetesRep already holds
    ''' the same code, agency and repere. Returns False, with the field name set, when the statement
    ''' cannot be built, and True otherwise, including when nothing is queued.
    ''' </summary>
    Private Function Test_et_Inser_Req_Rep(ByRef CollectionRequetesRep As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteRepComm As String, ByVal strDonneesEnregistrement() As String, ByRef strNomChampErreur As String, dataTableRecupCodeDomRep As DataTable) As Boolean

        If gintNbreChampsBaseRep <> -1 AndAlso Trim(gstrNomGroupeImport) <> "" Then
            Dim strRecupEnrCodeDomRep() As DataRow
            Dim strCritereTriRep As String

            'contient le tri suivant  que l'on fait sur les données récupérées de la table
            Dim strCritereTriCoord = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"

            'contient le critère de tri pour la requete permettant de vérifier si l'enregistrement est déjà en base
            strCritereTriRep = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'" _
                & " AND " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "'" _
                & " AND " & gstrChampsBase(gintIndiceChampsBaseRep) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierRep) & "'"
            ' dataTableRecupCodeDomRep comes from the three-table join loaded at start; in the
            ' transfer layout this branch is not reached, so the Nothing table is not used.
            strRecupEnrCodeDomRep = dataTableRecupCodeDomRep.Select(strCritereTriRep, strCritereTriCoord)

            If strRecupEnrCodeDomRep Is Nothing OrElse strRecupEnrCodeDomRep.Length = 0 Then
                If Not Rep_assoc_a_Dom_CollecRep(CollectionRequetesRep, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1), strDonneesEnregistrement(gintIndiceChampsFichierRep)) Then
                    If Not Inser_Requete_Rep(CollectionRequetesRep, strSQLRequeteRepComm, strDonneesEnregistrement, strNomChampErreur) Then
                        Return False
                    End If
                End If
            End If

        End If
        Return True
    End Function

    ''' <summary>
    ''' Queues a bank statement when the layout has a bank block and the bank-name column (position
    ''' 12) is filled, unless the BIC is stored or already queued. ajouterChampsManquants fills
    ''' BQE_NOM in the beneficiary layout, so a blank name skipping the bank concerns transfer lines
    ''' with no VIR_BQE_NOM.
    ''' </summary>
    Private Function Test_et_Inser_Req_Bqe(ByRef CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteBqeComm As String, ByVal strDonneesEnregistrement() As String, ByRef strNomChampErreur As String, dataTableRecupDomBqe As DataTable) As Boolean

        If gintNbreChampsBaseBqe <> -1 AndAlso strDonneesEnregistrement(gintIndiceChampsFichierBqe + 1) <> "" Then
            Dim strRecupEnrCodeDomBqe() As DataRow
            Dim strCritereTriBqe As String

            'contient le tri suivant que l'on fait sur les données récupérées de la table
            Dim strCritereTri = gstrChampsBase(gintIndiceChampsBaseBqe) & " ASC"

            'contient le critère de tri pour la requete permettant de vérifier si l'enregistrement est déjà en base
            strCritereTriBqe = gstrChampsBase(gintIndiceChampsBaseBqe) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierBqe) & "'"
            ' A stored or queued BIC means no new bank statement for this record, whatever its
            ' other bank fields say.
            strRecupEnrCodeDomBqe = dataTableRecupDomBqe.Select(strCritereTriBqe, strCritereTri)

            If strRecupEnrCodeDomBqe Is Nothing OrElse strRecupEnrCodeDomBqe.Length = 0 Then
                If Not Bqe_CollecBqe(CollectionRequetesBqe, strDonneesEnregistrement(gintIndiceChampsFichierBqe)) Then

                    If Not Inser_Requete_Bqe(CollectionRequetesBqe, strSQLRequeteBqeComm, strDonneesEnregistrement, strNomChampErreur) Then
                        Return False
                    End If
                End If
            End If

        End If
        Return True
    End Function
    ''' <summary>
    ''' Appends the three domiciliation values (IBAN, type, agency) to the prefix, each quoted and
    ''' followed by ", ", leaving the identifiers to Integre_Donnees_Dom. The check runs on a
    ''' trimmed copy, so its repairs do not reach the text; what is appended is the array element as
    ''' cleaned earlier by Nettoyage_Donnees_Enr_International, and a blank stays '' rather than '
    ''' '. Returns False at the first invalid field.
    ''' </summary>
    Private Function CreeRequeteSQLDom(ByRef strSQLRequetesDomCree As String, ByVal strDonneesEnregistrement() As String, ByVal strSQLRequeteDomComm As String) As Boolean
        '*****************************
        'CREATION DE LA REQUETE SQL DOM
        '*****************************
        Dim strDonnee As String
        Dim i As Integer = 0
        strSQLRequetesDomCree = strSQLRequeteDomComm
        For i = 0 To gintNbreChampsFichierDom - 1
            strDonnee = strDonneesEnregistrement(gintIndiceChampsFichierDom + i)

            If Not Verif_Validite_Donnees_International(gstrChampsFichier(gintIndiceChampsFichierDom + i), strDonneesEnregistrement(gintIndiceChampsFichierDom + i).Trim(" "c)) Then
                Return False
            End If

            strSQLRequetesDomCree = strSQLRequetesDomCree & "'" & TexteSQL(strDonnee) & "', "
        Next
        Return True
    End Function

    'Valeur littérale SQL : les apostrophes sont doublées
    Private Function TexteSQL(ByVal strValeur As String) As String
        ' Example: L'AGENCE becomes L''AGENCE, so the value stays inside its quotes in the INSERT
        ' text.
        Return strValeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Appends the repere values to the prefix, each validated on a trimmed local copy that
    ''' receives the repairs, with blanks turned into one space and apostrophes doubled. The branch
    ''' depends on gintIndiceChampsFichierAuto and the auto column of the file; both layouts set the
    ''' index to -1, which selects the last branch over the whole repere block. Returns False with
    ''' strNomChampErreur set when a value fails or the auto column holds something other than "0"
    ''' or "-1".
    ''' </summary>
    Private Function CreeRequeteSQLRep(ByRef strSQLRequeteRep As String, ByVal strDonneesEnregistrement() As String, ByVal strSQLRequeteRepComm As String, ByRef strNomChampErreur As String) As Boolean

        '*****************************
        '*creation de la requete sql rep
        '*****************************
        Dim i As Integer = 0
        Dim bAuto As Boolean
        Dim bChampOblig As Boolean
        Dim bDonneeModifiable As Boolean
        Dim intTailleChamp As Integer

        'Définition du fait que REPERE est traité automatiquement ou non
        If gintIndiceChampsFichierAuto <> "-1" AndAlso strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "-1" Then
            ' The comparisons with "-1" are between an Integer and a String, converted by Visual
            ' Basic; with the index at -1 the AndAlso keeps the array from being read at position
            ' -1.
            bAuto = True
        ElseIf gintIndiceChampsFichierAuto = "-1" OrElse strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "0" Then
            bAuto = False
        Else
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierAuto)
            Return False
        End If

        'REP
        strSQLRequeteRep = strSQLRequeteRepComm

        'dans le cas d'un traitement automatique de REPERE
        If bAuto Then
            For i = gintIndiceChampsFichierRep To gintIndiceChampsFichierRep + gintNbreChampsFichierRep - 1
                Dim champFichier = strDonneesEnregistrement(i).Trim(" "c)
                Dim strTypeDonnee As String = ""

                If Not Verif_Validite_Donnees_International(gstrChampsFichier(i), champFichier) Then
                    strNomChampErreur = gstrChampsFichier(i)
                    Return False
                End If

                Call Recup_Info_Champ_International(gstrChampsFichier(i), bChampOblig, bDonneeModifiable, strTypeDonnee, intTailleChamp)
                If champFichier = "" Then
                    champFichier = " "
                End If
                'si le repere est un champ date et qu'il n'a pas etait renseigne dans le fichier csv, on ajoute NULL en base
                If (strTypeDonnee = "dt") AndAlso (champFichier = " ") Then
                    ' Blank date fields are written as NULL rather than as a quoted space.
                    strSQLRequeteRep = strSQLRequeteRep & "NULL, "

                Else

                    strSQLRequeteRep = strSQLRequeteRep & "'" & TexteSQL(champFichier) & "', "

                End If
            Next


            'dans le cas d'un traitement non automatique de REPERE SANS REM
        ElseIf gintIndiceChampsFichierAuto <> "-1" AndAlso strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "0" Then
            ' Non-automatic with an auto column: values up to the auto column are written, then
            ' the fixed text after the loop supplies '0' and five NULLs.
            For i = gintIndiceChampsFichierRep To gintIndiceChampsFichierAuto - 1

                Dim champFichier = strDonneesEnregistrement(i).Trim(" "c)

                If Not Verif_Validite_Donnees_International(gstrChampsFichier(i), champFichier) Then
                    strNomChampErreur = gstrChampsFichier(i)
                    Return False
                End If

                If champFichier = "" Then
                    champFichier = " "
                End If
                strSQLRequeteRep = strSQLRequeteRep & "'" & TexteSQL(champFichier) & "', "
            Next
            'cas non automatique avec REM
            strSQLRequeteRep = strSQLRequeteRep & " '0', NULL, NULL, NULL, NULL, NULL, "
            'repere non auto
        Else
            ' Path taken with both layouts set by Renseigne_var_globales_Internationales: the 12
            ' repere values from BENEF_REPERE to BENEF_MODE_REG, with no NULL handling for dates.
            For i = gintIndiceChampsFichierRep To gintIndiceChampsFichierRep + gintNbreChampsFichierRep - 1

                Dim champFichier = strDonneesEnregistrement(i).Trim(" "c)

                If Not Verif_Validite_Donnees_International(gstrChampsFichier(i), champFichier) Then
                    strNomChampErreur = gstrChampsFichier(i)
                    Return False
                End If
                If champFichier = "" Then
                    champFichier = " "
                End If
                strSQLRequeteRep = strSQLRequeteRep & "'" & TexteSQL(champFichier) & "', "

            Next

        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the value list of a transfer in four passes over the 29-value array: coordinates
    ''' (0-7), domiciliation (8-10), bank (11-16) and transfer (17-28), then appends the fixed
    ''' values for VIR_NBDECIMALE, VIR_REPERE and VIR_MODULE. Values are checked on trimmed local
    ''' copies that take the repairs; blanks become one space, blank dates NULL, apostrophes are
    ''' doubled. The statement stays open for Integre_Donnees_Rem to finish.
    ''' </summary>
    Private Function CreeRequeteSQLRem(ByRef strSQLRequeteRem As String, ByVal strDonneesEnregistrement() As String, ByVal strSQLRequeteRemComm As String, ByRef strNomChampErreur As String) As Boolean

        '*****************************
        '*creation de la requete sql rem
        '*****************************
        Dim i As Integer = 0
        Dim bChampOblig As Boolean
        Dim bDonneeModifiable As Boolean
        Dim intTailleChamp As Integer

        'REM
        strSQLRequeteRem = strSQLRequeteRemComm

        ' Coordinate values are checked under transfer names (VIR_RS, VIR_AD1, ...), whose rules
        ' in Recup_Info_Champ_International equal those of the BENEF_ names.
        For i = gintIndiceChampsFichierCoord To gintIndiceChampsFichierCoord + gintNbreChampsFichierCoord - 1
            Dim champFichier = strDonneesEnregistrement(i).Trim(" "c)

            If Not Verif_Validite_Donnees_International(gstrChampsFichierRem(i), champFichier) Then
                strNomChampErreur = gstrChampsFichierRem(i)
                Return False
            End If

            If champFichier = "" Then
                champFichier = " "
            End If
            strSQLRequeteRem = strSQLRequeteRem & "'" & TexteSQL(champFichier) & "', "
        Next


        For i = gintIndiceChampsFichierDom To gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1
            Dim champFichier As String

            'pas de trim pour l'IBAN comme pour les autres champs pour que la vérification du type de l'IBAN (containsIBAN ou containsBBAN) ne plante pas
            If i = Array.IndexOf(gstrChampsFichier, "DOB_IBAN") Then
                ' Position 8, found through gstrChampsFichier, is the IBAN in both layouts, so the
                ' untrimmed value goes to the check.
                champFichier = strDonneesEnregistrement(i)
            Else
                champFichier = strDonneesEnregistrement(i).Trim(" "c)
            End If

            If Not Verif_Validite_Donnees_International(gstrChampsFichierRem(i), champFichier) Then
                strNomChampErreur = gstrChampsFichierRem(i)
                Return False
            End If

            If champFichier = "" Then
                champFichier = " "
            End If
            strSQLRequeteRem = strSQLRequeteRem & "'" & TexteSQL(champFichier) & "', "
        Next

        For i = gintIndiceChampsFichierBqe To gintIndiceChampsFichierBqe + gintNbreChampsFichierBqe - 1

            Dim champFichier = strDonneesEnregistrement(i).Trim(" "c)

            ' The bank block is checked under the BQE_ names of gstrChampsFichier, whose rules
            ' equal those of the VIR_BQE_ names.
            If Not Verif_Validite_Donnees_International(gstrChampsFichier(i), champFichier) Then
                strNomChampErreur = gstrChampsFichier(i)
                Return False
            End If
            If champFichier = "" Then
                champFichier = " "
            End If
            strSQLRequeteRem = strSQLRequeteRem & "'" & TexteSQL(champFichier) & "', "
        Next

        For i = gintIndiceChampsFichierRem To gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1
            Dim strTypeDonnee = ""

            Dim champFichier = strDonneesEnregistrement(i).Trim(" "c)

            If Not Verif_Validite_Donnees_International(gstrChampsFichierRem(i), champFichier) Then
                strNomChampErreur = gstrChampsFichierRem(i)
                Return False
            End If

            Call Recup_Info_Champ_International(gstrChampsFichierRem(i), bChampOblig, bDonneeModifiable, strTypeDonnee, intTailleChamp)
            If champFichier = "" Then
                champFichier = " "
            End If
            'si le champ est un champ date et qu'il n'a pas etait renseigne dans le fichier csv, on ajoute NULL en base
            If strTypeDonnee = "dt" AndAlso champFichier = " " Then
                strSQLRequeteRem = strSQLRequeteRem & "NULL, "
            Else
                strSQLRequeteRem = strSQLRequeteRem & "'" & TexteSQL(champFichier) & "', "
            End If
        Next
        ' Fixed values for VIR_NBDECIMALE ('2'), VIR_REPERE (NULL) and VIR_MODULE (0), in the
        ' order of the prefix columns.
        strSQLRequeteRem = strSQLRequeteRem & "'2', NULL, 0, "
        Return True

    End Function


    ''' <summary>
    ''' Builds a complete bank statement: the six bank values checked on trimmed copies, blanks as
    ''' one space and apostrophes doubled, then the last ", " is removed and ");" closes it.
    ''' Example: "INSERT INTO BANQUE (BQE_BIC, ..., BQE_CODEPAYS) VALUES ('ABCDEFGH', 'BANQUE X', '
    ''' ', ' ', ' ', 'BE');".
    ''' </summary>
    Private Function CreeRequeteSQLBqe(ByRef strSQLRequeteBqe As String, ByVal strDonneesEnregistrement() As String, ByVal strSQLRequeteBqeComm As String, ByRef strNomChampErreur As String) As Boolean

        '*****************************
        '*creation de la requete sql bqe
        '*****************************
        Dim i As Integer = 0

        strSQLRequeteBqe = strSQLRequeteBqeComm

        For i = gintIndiceChampsFichierBqe To gintIndiceChampsFichierBqe + gintNbreChampsFichierBqe - 1
            Dim champFichier = strDonneesEnregistrement(i).Trim(" "c)

            If Not Verif_Validite_Donnees_International(gstrChampsFichier(i), champFichier) Then
                strNomChampErreur = gstrChampsFichier(i)
                Return False
            End If

            If champFichier = "" Then
                champFichier = " "
            End If
            strSQLRequeteBqe = strSQLRequeteBqe & "'" & TexteSQL(champFichier) & "', "

        Next
        ' Removes the separator after the last value before closing.
        strSQLRequeteBqe = strSQLRequeteBqe.Remove(strSQLRequeteBqe.Length - 2, 2)
        strSQLRequeteBqe = strSQLRequeteBqe & ");"
        Return True
    End Function

    '********************************************************************************
    '*les fonctions qui suivent sont les méthodes permettant d'insérer les requetes *
    '* dans la collection ou le tableau ad hoc !!                                   *
    '********************************************************************************
    Private Function Inser_Requete_Coord(ByRef strSQLTransaction() As String, ByVal strSQLRequeteCoordComm As String, ByVal strDonneesEnregistrement() As String, ByVal intnumRequete As Integer, ByRef strNomChampErreur As String) As Boolean

        ' Grows the transaction array to intnumRequete + 1 entries and starts the statement in the
        ' new slot; intnumRequete is ByVal, so advancing it is left to the caller.
        ReDim Preserve strSQLTransaction(intnumRequete)
        strSQLTransaction(intnumRequete) = strSQLRequeteCoordComm
        Dim i As Integer = 0
        For i = gintIndiceChampsBaseCoord To gintIndiceChampsBaseCoord + gintNbreChampsBaseCoord - 1
            Dim strDonnee = strDonneesEnregistrement(i).Trim(" "c)
            Dim nomChamp = gstrChampsBase(i)

            ' A blank beneficiary country is taken from the first two characters of the IBAN
            ' column before the check, so an IBAN starting "BE" gives "BE"; that text must then
            ' pass the two-letter "cp" rule.
            If (nomChamp = "BENEF_CODEPAYS") AndAlso strDonnee = String.Empty Then
                If gstrModuleImp = "Bénéficiaires Internationaux" Then
                    strDonnee = strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "DOB_IBAN")).Substring(0, 2)
                Else
                    strDonnee = strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "VIR_IBAN")).Substring(0, 2)
                End If
            End If

            If Verif_Validite_Donnees_International(nomChamp, strDonnee) = False Then
                strNomChampErreur = nomChamp
                ' Removes the slot just added, so a rejected beneficiary leaves no half-built
                ' statement; with intnumRequete 0 the array becomes empty.
                ReDim Preserve strSQLTransaction(intnumRequete - 1)
                Return False
            End If

            If strDonnee = "" Then
                strDonnee = " "
            End If

            strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete) & "'" & TexteSQL(strDonnee) & "', "
        Next
        ' Drops the final ", " and closes the VALUES list.
        strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete).Remove(strSQLTransaction(intnumRequete).Length - 2, 2)
        strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete) & ");"

        Return True
    End Function

    'BUT: création d'une nouvelle requête domiciliation
    'Renvoie True si tout se passe bien et False sinon
    Private Function Inser_Requete_Dom(ByRef CollectionRequetesDom As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteDomComm As String, ByVal strDonneesEnregistrement() As String, ByRef strNomChampErreur As String) As Boolean

        ' Creates a new beneficiary entry in CollectionRequetesDom: code, then agency, then BIC,
        ' then the statement text from CreeRequeteSQLDom, with trimmed keys. ListDictionary.Add
        ' throws for a code already present, so callers use it when the code is not yet a key and
        ' use Ajoute_Requete_Dom otherwise.
        Dim strSQLRequetesDomCree As String = ""
        Dim collecDom As New System.Collections.Specialized.ListDictionary
        Dim collecSoc As New System.Collections.Specialized.ListDictionary
        ' On failure the name reported is the first domiciliation field whichever field failed,
        ' since CreeRequeteSQLDom returns no field name.
        If Not CreeRequeteSQLDom(strSQLRequetesDomCree, strDonneesEnregistrement, strSQLRequeteDomComm) Then
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierDom)
            Return False
        Else
            collecSoc.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(" "c), strSQLRequetesDomCree)   'Code banque + Requete SQL commune
            collecDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" "c), collecSoc)
            CollectionRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "c), collecDom)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Adds a new agency, with its own BIC level, under a code already present in
    ''' CollectionRequetesDom; callers reach it after checking that the code is a key and the agency
    ''' is not. An agency already present would make ListDictionary.Add throw, and the Try of the
    ''' caller turns that into an error message.
    ''' </summary>
    Private Function Ajoute_Requete_Dom(ByRef CollectionRequetesDom As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteDomComm As String, ByVal strDonneesEnregistrement() As String, ByRef strNomChampErreur As String) As Boolean

        Dim strSQLRequetesDomCree As String = ""
        Dim collecDom As New System.Collections.Specialized.ListDictionary
        Dim collecSoc As New System.Collections.Specialized.ListDictionary

        ' The dictionary returned by Item is the one stored in the collection, so adding to it
        ' updates the entry directly; the assignment afterwards stores the same object again.
        collecDom = CollectionRequetesDom.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord))
        If Not CreeRequeteSQLDom(strSQLRequetesDomCree, strDonneesEnregistrement, strSQLRequeteDomComm) Then
            strNomChampErreur = gstrChampsBase(gintIndiceChampsBaseDom)
            Return False
        Else
            collecSoc.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(" "c), strSQLRequetesDomCree)   'Code banque + Requete SQL commune
            collecDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" "c), collecSoc)
            CollectionRequetesDom.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = collecDom
            Return True
        End If
    End Function

    'BUT: sert à créer une requete SQL pour la table repère
    Private Function Inser_Requete_Rep(ByRef CollectionRequetesRep As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteRepComm As String, ByVal strDonneesEnregistrement() As String, ByRef strNomChampErreur As String) As Boolean

        '-> clé de la collection   = code coordonnees du fichier csv
        '-> éléments de la collection = CollecDom   où     clé de CollecDom   = code domiciliation du fichier csv
        '                                                  éléments du CollecDom    = CollecRep   où    clé de CollecRep = code repère du csv

        Dim strSQLRequeteRepCree As String = ""
        Dim collecDom As New System.Collections.Specialized.ListDictionary
        Dim collecRep As New System.Collections.Specialized.ListDictionary

        ' The statement is built first, so a failing field returns False before the collection is
        ' touched; adding a repere already present under the same code and agency returns False
        ' with a collection name as the error field.
        If Not CreeRequeteSQLRep(strSQLRequeteRepCree, strDonneesEnregistrement, strSQLRequeteRepComm, strNomChampErreur) Then
            Return False
        Else
            If Not CollectionRequetesRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                'construction de la sous collection qui compose les repères
                collecRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep).Trim(" "c), strSQLRequeteRepCree)
                collecDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" "c), collecRep)

                CollectionRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "c), collecDom)
            Else
                collecDom = CollectionRequetesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord))
                If Not collecDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) Then
                    collecRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRepCree)
                    collecDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1), collecRep)

                    CollectionRequetesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = collecDom
                Else
                    collecRep = collecDom.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1))
                    If collecRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRep)) Then
                        strNomChampErreur = "collection" & " de la fonction " & "Ajoute_Requete_Rep"
                        Return False
                    Else
                        collecRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRepCree)
                        collecDom.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) = collecRep
                        CollectionRequetesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = collecDom
                    End If
                End If
            End If
            Return True
        End If
    End Function

    ''' <summary>
    ''' Queues a company link for the beneficiary: SOC_CODE from gstrNumSocImp followed by ", ", so
    ''' Integre_Donnees_Soc can append the identifier. Keyed by trimmed code, giving one link per
    ''' beneficiary code; a second Add for the same code would throw.
    ''' </summary>
    Private Sub Inser_Requete_Soc(ByRef CollectionRequetesSoc As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteSocComm As String, ByVal strDonneesEnregistrement() As String)

        Dim strSQLRequeteSocCree As String
        '***************************************
        '*creation de la requete sql societe
        '***************************************
        strSQLRequeteSocCree = strSQLRequeteSocComm & "'" & gstrNumSocImp & "', "

        CollectionRequetesSoc.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "c), strSQLRequeteSocCree)
    End Sub

    ''' <summary>
    ''' Queues a transfer statement in five nested levels: code, agency, BIC, amount, execution
    ''' date, then the statement. The statement is built first; a failing field returns False before
    ''' the collection changes. A transfer with the same code, agency, BIC, amount and date already
    ''' queued returns False with a collection name as error field. The block for an existing agency
    ''' sits in a Try whose Catch discards exceptions, after which True is still returned.
    ''' </summary>
    Private Function Inser_Requete_Rem(ByRef CollectionRequetesRem As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteRemComm As String, ByVal strDonneesEnregistrement() As String, ByRef strNomChampErreur As String) As Boolean

        Dim strSQLRequeteRemCree As String
        Dim collecRem As New System.Collections.Specialized.ListDictionary
        Dim collecImb2 As New System.Collections.Specialized.ListDictionary
        Dim collecAxe4 As New System.Collections.Specialized.ListDictionary
        Dim collecAxe5 As New System.Collections.Specialized.ListDictionary
        strSQLRequeteRemCree = ""

        If Not CreeRequeteSQLRem(strSQLRequeteRemCree, strDonneesEnregistrement, strSQLRequeteRemComm, strNomChampErreur) Then
            Return False
        Else
            If Not CollectionRequetesRem.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then

                ' New code: the five levels are built from the inside out, with trimmed keys.
                collecAxe4.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "c), strSQLRequeteRemCree)
                collecImb2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem).Trim(" "c), collecAxe4)
                collecAxe5.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(" "c), collecImb2)
                collecRem.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" "c), collecAxe5)

                CollectionRequetesRem.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "c), collecRem)
            Else
                collecRem = CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord))
                If Not collecRem.Contains(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) Then


                    collecAxe4.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "c), strSQLRequeteRemCree)
                    collecImb2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem).Trim(" "c), collecAxe4)
                    collecAxe5.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(" "c), collecImb2)
                    collecRem.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" "c), collecAxe5)

                    CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = collecRem

                Else
                    ' Existing agency: the BIC and amount levels are reused when present and
                    ' created when not.
                    collecAxe5 = collecRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1))
                    ' A BIC not yet queued for this agency gets its own (still empty) amounts level.
                    If Not collecAxe5.Contains(strDonneesEnregistrement(gintIndiceChampsFichierBqe)) Then collecAxe5.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(" "c), collecImb2)
                    collecImb2 = collecAxe5.Item(strDonneesEnregistrement(gintIndiceChampsFichierBqe))

                    Try
                        If Not IsNothing(collecImb2) Then
                            If Not collecImb2.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRem)) Then

                                collecAxe4.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "c), strSQLRequeteRemCree)
                                collecImb2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem).Trim(" "c), collecAxe4)
                                collecRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierBqe)) = collecImb2
                                collecRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) = collecAxe5

                                CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = collecRem
                            Else
                                collecAxe4 = collecImb2.Item(strDonneesEnregistrement(gintIndiceChampsFichierRem))

                                ' Same amount and date already queued under this BIC and agency
                                ' for the code.
                                If collecAxe4.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1)) Then
                                    strNomChampErreur = "collection" & " de la fonction " & "Ajoute_Requete_Rem"
                                    Return False
                                Else
                                    collecAxe4.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "c), strSQLRequeteRemCree)
                                    collecImb2.Item(strDonneesEnregistrement(gintIndiceChampsFichierRem)) = collecAxe4
                                    collecRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierBqe)) = collecImb2
                                    collecRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) = collecAxe5

                                    CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = collecRem
                                End If
                            End If
                        End If
                    Catch ee As Exception

                    End Try

                End If
            End If
            Return True
        End If
    End Function

    'BUT : sert à créer une requete SQL pour la table banque
    Private Function Inser_Requete_Bqe(ByRef CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByVal strSQLRequeteBqeComm As String, ByVal strDonneesEnregistrement() As String, ByRef strNomChampErreur As String) As Boolean

        ' Builds a complete bank statement with CreeRequeteSQLBqe and files it under the trimmed
        ' BIC; returns False with the field name when a value fails.
        Dim strSQLRequeteBqeCree As String
        strSQLRequeteBqeCree = ""

        If Not CreeRequeteSQLBqe(strSQLRequeteBqeCree, strDonneesEnregistrement, strSQLRequeteBqeComm, strNomChampErreur) Then
            Return False
        Else
            CollectionRequetesBqe.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(" "c), strSQLRequeteBqeCree)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Names the values by position, fills missing ones and returns the line rebuilt by
    ''' HashTableWithToString.ToString after ReplaceAccent. On a missing IBAN, or when code and name
    ''' are both missing, a message is returned instead of a line. A line with more values than
    ''' names is returned as read, and the count check of Importe_International_v2 rejects it.
    ''' </summary>
    Private Function ajouterChampsManquants(ByVal strDonnees As String, strChamps() As String, ByRef strRetour As String) As String
        Dim tableChamps As New HashTableWithToString
        Dim tableValeurs() As String = strDonnees.Split(";")
        If tableValeurs.Length > strChamps.Length Then Return strDonnees
        ' Names are paired with values by position; when the line is shorter than the name list,
        ' the trailing names are not added to the table.
        For i = 0 To tableValeurs.Length - 1
            tableChamps.add(strChamps(i), tableValeurs(i))
        Next

        If gstrModuleImp = "Virements Internationaux" Then

            ' Checked before the derivations below, because the BIC and the type are derived from
            ' the IBAN.
            If tableChamps.h("VIR_IBAN") = String.Empty Then
                Return "Champ IBAN absent"
            End If
            If tableChamps.h("BENEF_CODE") = String.Empty AndAlso tableChamps.h("VIR_RS") = String.Empty Then
                Return "Champs BENEF_CODE et VIR_RS absents"
            End If

            'Si VIR_RS est vide et BENEF_CODE renseigné, VIR_RS= BENEF_CODE
            If tableChamps.h("VIR_RS") = String.Empty AndAlso tableChamps.h("BENEF_CODE") <> String.Empty Then
                ' Name and code fill each other: "ACME" in BENEF_CODE with VIR_RS blank gives
                ' VIR_RS "ACME", and the reverse; both blank was refused just above.
                tableChamps.h("VIR_RS") = tableChamps.h("BENEF_CODE")
                'Si VIR_RS est renseigné et BENEF_CODE est vide, BENEF_CODE = VIR_RS
            Else
                If tableChamps.h("BENEF_CODE") = String.Empty AndAlso tableChamps.h("VIR_RS") <> String.Empty Then
                    tableChamps.h("BENEF_CODE") = tableChamps.h("VIR_RS")
                End If
            End If

            'Recherche du BIC/AGENCE
            If tableChamps.h("VIR_BQE_BIC") = String.Empty Then
                ' A blank BIC is derived from the IBAN, then a blank agency from that BIC, so the
                ' agency can come from the IBAN through the derived BIC.
                tableChamps.h("VIR_BQE_BIC") = TurboDLL.General.GetBicFromIban(tableChamps.h("VIR_IBAN"))
            End If
            If tableChamps.h("VIR_AGENCE") = String.Empty Then
                tableChamps.h("VIR_AGENCE") = TurboDLL.General.GetAgenceFromCodeBic(tableChamps.h("VIR_BQE_BIC"))
            End If

            'Si le VIR_TYPE est vide, on le calcule à partir de l'IBAN
            If tableChamps.h("VIR_TYPE") = String.Empty Then
                ' A blank type is set from the IBAN length: 27 characters gives "1", another
                ' length gives "2".
                If tableChamps.h("VIR_IBAN").ToString.Length = 27 Then
                    tableChamps.h("VIR_TYPE") = "1"
                Else
                    tableChamps.h("VIR_TYPE") = "2"
                End If
            End If

            'Si le VIR_MOTIF1 est vide, on le renseigne avec une valeur par défaut
            If tableChamps.h("VIR_MOTIF1") = String.Empty Then
                ' A blank first reason gets the fixed text "MOTIF 1".
                tableChamps.h("VIR_MOTIF1") = "MOTIF 1"
            End If

            'Si VIR_ECO est vide, on applique la valeur par défaut saisie au paramétrage
            If tableChamps.h("VIR_ECO") = String.Empty Then
                ' Blank economic code, fees and payment mode take the bpeuro.ini values or their
                ' built-in defaults "010", "14" and "0", which pass the "ec", "fr" and "mr" rules.
                tableChamps.h("VIR_ECO") = strCodeEco
            End If
            'Idem pour les frais de virement
            If tableChamps.h("VIR_FRAIS") = String.Empty Then
                tableChamps.h("VIR_FRAIS") = strCodeFrais
            End If
            'Idem pour le mode de règlement
            If tableChamps.h("VIR_MODE_REG") = String.Empty Then
                tableChamps.h("VIR_MODE_REG") = strModeReg
            End If
            'Si le VIR_DEVISE est "E", on le considère en "EUR"
            If tableChamps.h("VIR_DEVISE") = "E" Then
                tableChamps.h("VIR_DEVISE") = "EUR"
            End If

            'BENEFICIAIRES INTERNATIONAUX
        Else
            If tableChamps.h("DOB_IBAN") = String.Empty Then
                Return "Champ IBAN absent"
            End If

            If tableChamps.h("BENEF_CODE") = String.Empty AndAlso tableChamps.h("BENEF_RS") = String.Empty Then
                Return "Champs BENEF_CODE et BENEF_RS absents"
            End If

            'Recherche de l'AGENCE
            If tableChamps.h("DOB_AGENCE") = String.Empty Then
                ' Beneficiary layout: the BIC is not derived here, and a blank agency comes from
                ' the BQE_BIC as given in the file.
                tableChamps.h("DOB_AGENCE") = TurboDLL.General.GetAgenceFromCodeBic(tableChamps.h("BQE_BIC"))
            End If

            'Si BENEF_RS est vide et BENEF_CODE renseigné, BENEF_RS= BENEF_CODE
            If tableChamps.h("BENEF_RS") = String.Empty AndAlso tableChamps.h("BENEF_CODE") <> String.Empty Then
                tableChamps.h("BENEF_RS") = tableChamps.h("BENEF_CODE")
                'Si BENEF_RS est renseigné et BENEF_CODE est vide, BENEF_CODE = BENEF_RS
            Else
                If tableChamps.h("BENEF_CODE") = String.Empty AndAlso tableChamps.h("BENEF_RS") <> String.Empty Then
                    tableChamps.h("BENEF_CODE") = tableChamps.h("BENEF_RS")
                End If
            End If

            'Si le DOB_TYPE est vide, on le calcule à partir de l'IBAN
            If tableChamps.h("DOB_TYPE") = String.Empty Then
                ' Same length rule as for transfers: 27 characters gives "1", otherwise "2".
                If tableChamps.h("DOB_IBAN").ToString.Length = 27 Then
                    tableChamps.h("DOB_TYPE") = "1"
                Else
                    tableChamps.h("DOB_TYPE") = "2"
                End If
            End If

            'Si le BQE_NOM est vide, on essaye de le récupérer à partir de l'IBAN. Sinon, on génère un nom de banque générique
            If tableChamps.h("BQE_NOM") = String.Empty Then
                ' A blank bank name is looked up from the IBAN; when that returns Nothing, a
                ' generic name is made below.
                Dim nomBank As String = General.ImportGeneralGetNomBankFromIban(tableChamps.h("DOB_IBAN"))

                If IsNothing(nomBank) Then
                    Dim random = New Random
                    ' Random.Next(1000) gives 0 to 999, padded to four digits: 42 gives "BANQUEGEN
                    ' 0042". The string "1000" is converted to the Integer argument by Visual
                    ' Basic.
                    nomBank = "BANQUEGEN " & random.Next("1000").ToString.PadLeft(4, "0")
                End If

                tableChamps.h("BQE_NOM") = nomBank
            End If
        End If

        Return TurboDLL.General.ReplaceAccent(tableChamps.ToString)
    End Function

    ''' <summary>
    ''' Reads the three transfer defaults from the "Virements Internationaux" section of bpeuro.ini
    ''' in the application start folder into strCodeEco, strCodeFrais and strModeReg. "-1" is passed
    ''' as the fallback and then replaced by the built-in defaults, so a missing key, or one set to
    ''' -1, gives "010", "14" or "0".
    ''' </summary>
    Private Sub getInfosBPEuroINI()
        Dim fIniFile As New GestionDesFichiersIni.GestionFichierIni(Path.Combine(Application.StartupPath, "bpeuro.ini"))
        strCodeEco = fIniFile.LireINI("Virements Internationaux", "CodeEco", "-1")
        strCodeFrais = fIniFile.LireINI("Virements Internationaux", "CodeFrais", "-1")
        strModeReg = fIniFile.LireINI("Virements Internationaux", "ModeReg", "-1")

        If strCodeEco = "-1" Then strCodeEco = "010"
        If strCodeFrais = "-1" Then strCodeFrais = "14"
        If strModeReg = "-1" Then strModeReg = "0"
    End Sub


End Module
