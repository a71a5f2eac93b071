' Checks a fixed-width complementary-information file record by record and, when asked, turns each
' record into rows of TableDetailFichierInfoComplementaire. RelevesVerifierTypeInfosCompl first
' sets the file type, which picks the first allowed record codes and which layout each record code
' is read with. Each line is passed to RelevesControlerEnregistrementsFichiersInfoComplementaire
' along with strCodeEnregistrement, the slash-separated codes allowed next, and each record
' handled below updates that list for the following line. Counters kept across lines number
' statements and entries, and intNumExtraitFichier holds the table index of the last header row so
' that later total and trailer records can write counts and amounts back into it. Once the loop
' ends, per-file counts are stored through two helpers and the file's rows may be removed when no
' entry was counted; the function returns an empty string or an error message.
Imports TurboDLL

Imports DevExpress.XtraReports.UI

Imports Microsoft.Win32.TaskScheduler

Partial Module Releves


#Region "Fichiers info complémentaires Plurimétier"
    '---------------------------
    ' Purpose : Contrôler les fichiers d'informations complémentaires
    '---------------------------
    Public Function RelevesControleConformiteFichiersInfoComplementaire(ByVal strFichierInfoComplementaire As String, ByVal strInfoIni As String(), ByVal intLongueurEnregistrement As Integer, ByVal blnRenseignerTable As Boolean) As String

        ' Holds the result of checking the current line. It is reset on every line, and an error
        ' stops the loop, so after a normal run it is empty and the caller treats that as a
        ' compliant file.
        Dim strMessage As String = ""
        Dim lectureFichier As System.IO.StreamReader
        Dim intCompteurLigneProcess As Integer = 0
        Dim infoFichier As System.IO.FileInfo
        ' MOTIF_REJET is loaded into a table and a view. The view is sorted by code so that
        ' DataView.Find can turn a two-character reject code into its label.
        Dim tableMotifsRejet As DataTable = Nothing
        Dim viewMotifsRejet As DataView = Nothing
        ' Statement counter, written to ID_RELEVE. Header records advance it, the 36 and 60/39
        ' paths advance it as well, and its final value is passed to
        ' ReleveRenseignerNbExtraitsParFichier.
        Dim intNumReleve As Integer = 0
        ' Position of a row inside the current statement, written to ID_ECRITURE. Each header
        ' resets it to 0 and then moves it to 1, so the first entry after a header gets 1.
        Dim intNumEcriture As Integer = 0
        ' Table index of the most recent header row. Starting at 0 means a total record that comes
        ' before any header writes into row 0 of the table.
        Dim intNumExtraitFichier As Integer = 0
        ' Entry count kept across extracts. It is reset only by some headers and by the 36 total,
        ' and it feeds NB_ECRITURES on 36 rows and on the headers of the CBDebit, FLUXCB and LC
        ' types.
        Dim intNumEcrituresFichier As Integer = 0
        ' Entry count for the current extract. Trailer records (49, 30, 35, 39) write it to the
        ' header row and then reset it to 0.
        Dim intNumEcritureExtrait As Integer = 0
        ' Total number of entries in the file. It is sent to
        ' ReleveRenseignerNbEcrituresParFichier, and a value of 0 causes the file's rows to be
        ' removed when empty extracts are not to be printed.
        Dim intTotalEnregistrementFichier As Integer = 0
        ' Index of the line within the current extract, passed to the line check. Trailer records
        ' 49, 30, 35 and 39 reset it to 0.
        Dim intIndexLigneExtrait As Integer = 0
        Dim strDos_CB As String = ""
        Dim strDos_CG As String = ""
        Dim strDos_COMPTE As String = ""
        Dim strDos_CLERIB As String = ""
        Dim strSql As String = ""
        Dim tableType As DataTable = Nothing
        Dim viewType As DataView = Nothing
        Dim strTypeInfoCompl As String
        ' Codes the next line may carry, for example "34/36/39". The default "31" applies to every
        ' type not matched below, meaning the first checked line must be a statement header.
        Dim strCodeEnregistrement As String = "31"
        Dim strLigneFichier As String = ""
        ' Set when a 36 total adds a placeholder 31 row for the next statement. A following 39 of
        ' type 60 deletes that placeholder if it is still the last row in the table.
        Dim blnAjoutRelev As Boolean = False
        ' Issuer taken from one record and copied to the detail rows and header of the CBDebit and
        ' FLUXCB types.
        Dim strEmeteurFluxCBdebit As String = ""
        Dim DR As DataRow

        ' A missing file is handled in the Else branch: rows already stored under its name are
        ' removed and "Fichier inexistant." is returned.
        If System.IO.File.Exists(strFichierInfoComplementaire) Then

            ' check the FileAttribute values 
            If System.IO.File.GetAttributes(strFichierInfoComplementaire) = (IO.FileAttributes.Archive Or IO.FileAttributes.ReadOnly) Or System.IO.File.GetAttributes(strFichierInfoComplementaire) = IO.FileAttributes.ReadOnly Then
                ' Attributes are replaced by Archive alone only when they are exactly ReadOnly or
                ' ReadOnly+Archive. Other combinations that include ReadOnly, such as
                ' ReadOnly+Hidden, are left unchanged.
                System.IO.File.SetAttributes(strFichierInfoComplementaire, IO.FileAttributes.Archive)
            End If

            ' The type returned here drives every branch below. Depending on the type, a record
            ' code is either read as a real record or skipped as header material.
            strTypeInfoCompl = RelevesVerifierTypeInfosCompl(strFichierInfoComplementaire)

            ' Allowed first codes per type. For example, a COURS_DEVISE file must start with 03,
            ' 06 or 08, and an IC file with 10, 44 or 49. The If statements are independent, so
            ' the type matched last wins, but the values are distinct strings.
            If strTypeInfoCompl = "COURS_DEVISE" Then
                strCodeEnregistrement = "03/06/08"
            End If
            If strTypeInfoCompl = "NF" Then
                strCodeEnregistrement = "01/04/09"
            End If
            If strTypeInfoCompl = "CBDebit" Then
                strCodeEnregistrement = "01/04/09"
            End If
            If strTypeInfoCompl = "LC" Then
                strCodeEnregistrement = "01/04/09"
            End If
            If strTypeInfoCompl = "FLUXCB" Then
                strCodeEnregistrement = "01/02/09"
            End If
            If strTypeInfoCompl = "IC" Then
                strCodeEnregistrement = "10/44/49"
            End If
            If strTypeInfoCompl = "INTRADAY_DORVIMEX" Then
                strCodeEnregistrement = "10/20/30"
            End If

            infoFichier = New System.IO.FileInfo(strFichierInfoComplementaire)
            ' The file is read with the system default ANSI encoding. The reader is closed after
            ' the Try block, so it is closed whether parsing ends normally or with an exception.
            lectureFichier = New System.IO.StreamReader(infoFichier.FullName, System.Text.Encoding.Default)
            intCompteurLigneProcess = 0

            strSql = "SELECT * FROM MOTIF_REJET;"
            ' Both lookup tables are loaded once per file from the BPEURO database and reused for
            ' every line.
            tableMotifsRejet = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            viewMotifsRejet = New DataView(tableMotifsRejet)
            ' DataView.Find searches on the sort key, so this sort is required. When the code is
            ' absent, Find returns -1.
            viewMotifsRejet.Sort = "ECR_MOTIF_REJET"

            '---------------------------------------
            ' Récupération des types d'infos compl
            '---------------------------------------
            strSql = "SELECT * FROM TYPE_INFO_COMPL;"
            ' Operation-type labels, searched by INFO_CODE_OPERATION to fill TYPE_EXTRAIT.
            tableType = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            viewType = New DataView(tableType)
            ' Points at the last 31 header row built for the coded types. A later type-80 entry
            ' can then fill that header's EMETEUR when the header left it empty.
            Dim drExtraitPrecedent As DataRow = Nothing ' On mémorise l'extrait précédent
            viewType.Sort = "INFO_CODE_OPERATION"

            ' Any exception inside the loop ends processing of the file and is reported through
            ' ReleveInfoComplErreurFichierRemise. Examples are CDbl or CInt on a non-numeric
            ' field, ParseExact on a bad date, or a missing column.
            Try
                '-----------------------------
                ' Contrôle du fichier ligne par ligne
                '-----------------------------
                Do While lectureFichier.Peek >= 0
                    ' A line that passed its check but whose first two characters match no Case
                    ' below produces no row.
                    strLigneFichier = lectureFichier.ReadLine

                    ' A line is treated as header material when its first two characters, or its
                    ' first four, occur anywhere in this string. For example, "10", "49", "<H" and
                    ' "<HDR" all match.
                    Dim CaractereDepart As String = "10/49/<HDR"

                    ' In IC and INTRADAY_DORVIMEX files 10 and 49 are real records, so no line is
                    ' skipped for them.
                    If strTypeInfoCompl <> "IC" AndAlso strTypeInfoCompl <> "INTRADAY_DORVIMEX" Then
                        ' Test sur le type d'enregistrement : on passe l'entête (10, 49, <HDR)
                        While InStr(CaractereDepart, Left(strLigneFichier, 2)) <> 0 OrElse InStr(CaractereDepart, Left(strLigneFichier, 4)) <> 0
                            ' Header lines are consumed here, and intCompteurLigneProcess is not
                            ' advanced for them. Line numbers in error messages therefore count
                            ' only the lines that were checked.
                            strLigneFichier = lectureFichier.ReadLine
                            ' ReadLine returns Nothing at end of stream, and Nothing equals "" in
                            ' VB string comparison. A file that ends on header lines therefore
                            ' leaves the main loop here, and so does an empty line that follows a
                            ' header line.
                            If strLigneFichier = "" Then
                                Exit Do
                            End If
                        End While
                    End If

                    ' Traitement spécifique CB
                    If strTypeInfoCompl = "CBDebit" Then strLigneFichier = strLigneFichier.Trim

                    ' Count of checked lines used in messages, separate from the index within the
                    ' extract, which trailer records reset.
                    intCompteurLigneProcess += 1
                    intIndexLigneExtrait += 1
                    ' The check receives the type, the expected record length, the allowed codes
                    ' and the index within the extract. A non-empty result means the line failed.
                    strMessage = RelevesControlerEnregistrementsFichiersInfoComplementaire(strLigneFichier, strTypeInfoCompl, intLongueurEnregistrement, strCodeEnregistrement, intIndexLigneExtrait)

                    If strMessage <> "" Then
                        ' For example, a check result "X" on the fifth checked line becomes
                        ' "Erreur X Dans le fichier à la ligne 5.".
                        strMessage = "Erreur " & strMessage & " Dans le fichier à la ligne " & intCompteurLigneProcess & "."

                        ' Via l'interface, on ne renseigne jamais la table lors du contrôle
                        If blnRenseignerTable = True Then
                            ' The file's earlier rows are removed, and one 31 row carrying the
                            ' report is added instead. DOS_CB takes characters 3 to 7 with every
                            ' non-alphanumeric character turned into "0", so "12 4A" becomes
                            ' "1204A".
                            ReleveSupprimerEnregistrementLiesAuFichierInfoComplementaire(infoFichier.Name)
                            DR = Nothing
                            DR = TableDetailFichierInfoComplementaire.NewRow
                            DR.Item("CODE_ENREGISTREMENT") = "31"
                            DR.Item("ID_RELEVE") = intNumReleve
                            DR.Item("ID_ECRITURE") = 0
                            DR.Item("NOM_FICHIER") = infoFichier.Name
                            DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                            DR.Item("RAPPORT_CONFORMITE") = strMessage
                            DR.Item("DOS_CB") = System.Text.RegularExpressions.Regex.Replace(Mid(strLigneFichier, 3, 5), "[^A-Za-z0-9]", "0")
                            TableDetailFichierInfoComplementaire.Rows.Add(DR)
                        End If
                        ' Processing stops at the first failing line. The per-file counters below
                        ' are still stored with the values reached so far.
                        Exit Do
                    End If

                    'Si la ligne ne comporte pas d'erreurs alors
                    Dim intMontantIntHebdo As Integer = 2

                    ' Record code = first two characters. The same code can mean different layouts
                    ' depending on strTypeInfoCompl, so most branches switch on the type again.
                    Select Case Left(strLigneFichier, 2)
                        Case "10" 'Categorie d'operations
                            ' Code 10 opens a category: an IC card-chargeback block for IC files,
                            ' or an intraday extract for INTRADAY_DORVIMEX files. Other types skip
                            ' 10 as header material before reaching here.
                            If strTypeInfoCompl <> "INTRADAY_DORVIMEX" Then
                                ' A new statement starts: its number advances and its entry
                                ' position restarts at 0.
                                intNumReleve += 1
                                intNumEcriture = 0
                                ' After an IC category header, only chargeback entries (44) or the
                                ' category total (49) may follow.
                                strCodeEnregistrement = "44/49" 'Mise à jour du code Enregistement en attente
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow

                                'Récupération des données nécessaires
                                strDos_CB = Trim(Mid(strLigneFichier, 80, 5))
                                strDos_CG = Trim(Mid(strLigneFichier, 116, 5))
                                strDos_COMPTE = Trim(Mid(strLigneFichier, 121, 11))
                                ' The RIB key is computed by GeneralControlerRib from bank code,
                                ' branch code and account number followed by "00". The same
                                ' construction is used wherever DOS_CLERIB is filled.
                                strDos_CLERIB = TurboDLL.General.GeneralControlerRib(strDos_CB & strDos_CG & strDos_COMPTE & "00")

                                'Ajout des informations principales
                                DR.Item("TYPE_EXTRAIT") = "Impayés Carte Bancaire"
                                ' IC header row. The label starts at position 22 (16 characters),
                                ' the date at 38 (6 characters) and the statement number at 50 (6
                                ' characters). The currency is fixed to EUR, and 44 entries copy
                                ' it from this row.
                                DR.Item("CODE_ENREGISTREMENT") = "10"
                                DR.Item("CODE_OPERATION") = "IC"
                                DR.Item("ID_RELEVE") = intNumReleve
                                DR.Item("DOS_CB") = strDos_CB
                                DR.Item("DOS_CG") = strDos_CG
                                DR.Item("DOS_COMPTE") = strDos_COMPTE
                                DR.Item("DOS_CLERIB") = strDos_CLERIB
                                DR.Item("NOM_FICHIER") = infoFichier.Name
                                DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString

                                DR.Item("ID_ECRITURE") = intNumEcriture
                                DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 22, 16))
                                DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 38, 6)))
                                DR.Item("NUMERO_RELEVE") = Trim(Mid(strLigneFichier, 50, 6))
                                DR.Item("ECR_MONNAIE") = "EUR"

                                DR.Item("RAPPORT_CONFORMITE") = strMessage
                                DR.Item("NB_ECRITURES") = intNumEcriture

                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                ' This index is used by the following 44 rows (currency) and by
                                ' the 49 total (entry count).
                                intNumExtraitFichier = TableDetailFichierInfoComplementaire.Rows.Count - 1 'Dernier extrait traité
                                intNumEcriture += 1
                            Else
                                ' Intraday extract header. Here the account fields sit at
                                ' positions 3, 12 and 21 instead of 80, 116 and 121.
                                intNumReleve += 1
                                intNumEcriture = 0 ' Initialisation du compteur d'écriture
                                ' An intraday header may be followed by entries (20) or by the
                                ' extract total (30).
                                strCodeEnregistrement = "20/30" 'Mise à jour du code Enregistement en attente
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow

                                'Récupération des données nécessaires
                                strDos_CB = Trim(Mid(strLigneFichier, 3, 5))
                                strDos_CG = Trim(Mid(strLigneFichier, 12, 5))
                                strDos_COMPTE = Trim(Mid(strLigneFichier, 21, 11))
                                strDos_CLERIB = TurboDLL.General.GeneralControlerRib(strDos_CB & strDos_CG & strDos_COMPTE & "00")

                                'Ajout des informations principales
                                DR.Item("TYPE_EXTRAIT") = "Intraday DORVIMEX"
                                DR.Item("CODE_ENREGISTREMENT") = "10"
                                DR.Item("CODE_OPERATION") = "INTRADAY_DORVIMEX"
                                DR.Item("ID_RELEVE") = intNumReleve
                                DR.Item("DOS_CB") = strDos_CB
                                DR.Item("DOS_CG") = strDos_CG
                                DR.Item("DOS_COMPTE") = strDos_COMPTE
                                DR.Item("DOS_CLERIB") = strDos_CLERIB
                                DR.Item("NOM_FICHIER") = infoFichier.Name
                                DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString

                                DR.Item("ICQX") = Trim(Mid(strLigneFichier, 17, 3))
                                DR.Item("MONTANT_COMM_CREDITS") = Trim(Mid(strLigneFichier, 20, 1))
                                DR.Item("NUMERO_RELEVE") = Trim(Mid(strLigneFichier, 42, 2))
                                ' Both entry counters restart for each intraday extract, so the 30
                                ' total reports only this extract's entries.
                                intNumEcrituresFichier = 0
                                intNumEcritureExtrait = 0 ' Initialisation aussi des écritures par extrait

                                DR.Item("RAPPORT_CONFORMITE") = strMessage
                                DR.Item("NB_ECRITURES") = intNumEcriture

                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                intNumExtraitFichier = TableDetailFichierInfoComplementaire.Rows.Count - 1 'Dernier extrait traité
                                intNumEcriture += 1
                            End If

                        Case "20" 'Ecritures Intraday
                            ' The position is set to 0 before each 20 row, so every intraday entry
                            ' is stored with ID_ECRITURE 0. NB_ECRITURES carries the running count
                            ' instead.
                            intNumEcriture = 0
                            intNumEcrituresFichier += 1
                            intNumEcritureExtrait += 1
                            strCodeEnregistrement = "20/30" 'Mise à jour du code Enregistement en attente

                            DR = Nothing
                            DR = TableDetailFichierInfoComplementaire.NewRow

                            strDos_CB = Trim(Mid(strLigneFichier, 3, 5))
                            strDos_CG = Trim(Mid(strLigneFichier, 12, 5))
                            strDos_COMPTE = Trim(Mid(strLigneFichier, 21, 11))
                            'Ajout des informations principales
                            strDos_CLERIB = TurboDLL.General.GeneralControlerRib(strDos_CB & strDos_CG & strDos_COMPTE & "00")
                            DR.Item("DOS_CB") = strDos_CB
                            DR.Item("DOS_CG") = strDos_CG
                            DR.Item("DOS_COMPTE") = strDos_COMPTE
                            DR.Item("DOS_CLERIB") = strDos_CLERIB

                            DR.Item("TYPE_EXTRAIT") = "Intraday DORVIMEX"
                            DR.Item("CODE_ENREGISTREMENT") = "20"
                            DR.Item("CODE_OPERATION") = "INTRADAY_DORVIMEX"
                            DR.Item("ID_RELEVE") = intNumReleve
                            DR.Item("NOM_FICHIER") = infoFichier.Name
                            DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                            DR.Item("ID_ECRITURE") = intNumEcriture

                            DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 52, 31))
                            DR.Item("ECR_MONNAIE") = Trim(Mid(strLigneFichier, 17, 3))
                            ' Number of decimals for this entry's amount, read from position 20. A
                            ' non-digit there makes CInt throw, which ends the file through the
                            ' outer Catch.
                            intMontantIntHebdo = CInt(Trim(Mid(strLigneFichier, 20, 1)))
                            ' Both dates are 8-character fields (positions 34 and 44) formatted by
                            ' TransmissionFormaterDates, unlike the 6-character dates handled by
                            ' RelevesFormaterDates.
                            DR.Item("ECR_DATE1") = Transmission.TransmissionFormaterDates(Trim(Mid(strLigneFichier, 34, 8)))
                            DR.Item("ECR_DATE2") = Transmission.TransmissionFormaterDates(Trim(Mid(strLigneFichier, 44, 8)))

                            ' Positions 42 and 43 are stored as they are, without a lookup in
                            ' MOTIF_REJET.
                            DR.Item("ECR_MOTIF_REJET") = Trim(Mid(strLigneFichier, 42, 2))
                            DR.Item("STATUT") = Trim(Mid(strLigneFichier, 90, 1))
                            ' The amount occupies positions 91 to 104 and is passed with the
                            ' decimal count read above.
                            DR.Item("ECR_MONTANT") = RelevesControlerMontant(Trim(Mid(strLigneFichier, 91, 14)), intMontantIntHebdo)
                            DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 105, 16))
                            DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 121, 118))

                            intTotalEnregistrementFichier += 1
                            DR.Item("RAPPORT_CONFORMITE") = strMessage
                            ' Running count within the extract. The first 20 after a header gets
                            ' 1.
                            DR.Item("NB_ECRITURES") = intNumEcritureExtrait
                            TableDetailFichierInfoComplementaire.Rows.Add(DR)
                            intNumEcriture += 1

                        ' Chargeback entries are only stored, and only counted, when the table is
                        ' being filled. A check-only run leaves the entry counters at 0.
                        Case "44" 'Impayés carte bancaire
                            ' Further chargeback entries or the category total may follow.
                            strCodeEnregistrement = "44/49" 'Mise à jour du code Enregistement en attente

                            If blnRenseignerTable = True Then

                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow

                                'Ajout des informations principales
                                DR.Item("CODE_ENREGISTREMENT") = "44"
                                DR.Item("CODE_OPERATION") = "IC"
                                DR.Item("NOM_FICHIER") = infoFichier.Name
                                DR.Item("ID_RELEVE") = intNumReleve
                                DR.Item("ID_ECRITURE") = intNumEcriture
                                DR.Item("TYPE_EXTRAIT") = "Impayés Carte Bancaire"

                                DR.Item("ECR_MOTIF_REJET") = Trim(Mid(strLigneFichier, 3, 2))
                                DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 22, 9))
                                DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 31, 7))
                                DR.Item("EMETEUR") = Trim(Mid(strLigneFichier, 106, 19))
                                DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 98, 1)) & Trim(Mid(strLigneFichier, 125, 2))
                                ' For example, "0000000000012345" at positions 68 to 83 gives
                                ' 123.45. A blank or non-numeric field throws and ends the file.
                                DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 68, 16)) / 100
                                ' The currency is taken from the current header row, which the IC
                                ' header sets to EUR.
                                DR.Item("ECR_MONNAIE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("ECR_MONNAIE")

                                DR.Item("ECR_DATE1") = Transmission.TransmissionFormaterDates(Trim(Mid(strLigneFichier, 62, 6)))
                                DR.Item("ECR_DATE2") = Transmission.TransmissionFormaterDates(Trim(Mid(strLigneFichier, 99, 6)))

                                ' INFOS_ADD is only written when the field is not blank, so
                                ' otherwise it keeps the row default.
                                If Trim(Mid(strLigneFichier, 140, 36)) <> "" Then
                                    DR.Item("INFOS_ADD") = Trim(Mid(strLigneFichier, 140, 36))
                                End If

                                DR.Item("NUMERO_RELEVE") = Trim(Mid(strLigneFichier, 84, 14))
                                DR.Item("NB_ECRITURES") = intNumEcriture
                                TableDetailFichierInfoComplementaire.Rows.Add(DR)

                                intNumEcrituresFichier += 1
                                intNumEcritureExtrait += 1
                                intTotalEnregistrementFichier += 1
                            End If

                        ' In check-only mode the next line must be a new category (10). When
                        ' filling, the list is widened again to 10, 44 or 49 at the end of this
                        ' branch.
                        Case "49" 'totaux et controles de la categorie d'operations
                            strCodeEnregistrement = "10"
                            ' The index restarts so the next category's lines are numbered from
                            ' the beginning.
                            intIndexLigneExtrait = 0
                            If blnRenseignerTable = True Then
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow
                                ' The total row takes the next position after the last entry.
                                intNumEcriture += 1
                                'Ajout des informations principales
                                DR.Item("NOM_FICHIER") = infoFichier.Name
                                DR.Item("CODE_ENREGISTREMENT") = "49"
                                DR.Item("CODE_OPERATION") = "IC"
                                DR.Item("ID_RELEVE") = intNumReleve
                                DR.Item("ID_ECRITURE") = intNumEcriture
                                DR.Item("NB_ECRITURES") = intNumEcritureExtrait
                                DR.Item("TYPE_EXTRAIT") = "Impayés Carte Bancaire"

                                TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("MONTANT_TOTAL") = DR.Item("MONTANT_TOTAL")
                                ' The category header receives the number of entries seen since it
                                ' was written. It is written again after the Add with the same
                                ' value.
                                TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait

                                DR.Item("ECR_MONNAIE") = "EUR"
                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait
                                ' Reset so the next category counts from zero.
                                intNumEcritureExtrait = 0
                                strCodeEnregistrement = "10/44/49"
                            End If

                        ' Intraday extract total, handled like the 49 total but with the intraday
                        ' layout.
                        Case "30" 'totaux et controles Intraday
                            strCodeEnregistrement = "10"
                            intIndexLigneExtrait = 0
                            If blnRenseignerTable = True Then
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow
                                intNumEcriture += 1
                                ' The decimal digit at position 20 applies to both totals below.
                                intMontantIntHebdo = CInt(Trim(Mid(strLigneFichier, 20, 1)))
                                'Ajout des informations principales
                                DR.Item("NOM_FICHIER") = infoFichier.Name
                                DR.Item("CODE_ENREGISTREMENT") = "30"
                                DR.Item("CODE_OPERATION") = "INTRADAY_DORVIMEX"
                                DR.Item("ID_RELEVE") = intNumReleve
                                DR.Item("ID_ECRITURE") = intNumEcriture
                                DR.Item("NB_ECRITURES") = intNumEcritureExtrait

                                DR.Item("TYPE_EXTRAIT") = "Intraday DORVIMEX"
                                strDos_CB = Trim(Mid(strLigneFichier, 3, 5))
                                strDos_CG = Trim(Mid(strLigneFichier, 12, 5))
                                strDos_COMPTE = Trim(Mid(strLigneFichier, 21, 11))
                                strDos_CLERIB = TurboDLL.General.GeneralControlerRib(strDos_CB & strDos_CG & strDos_COMPTE & "00")
                                DR.Item("DOS_CB") = strDos_CB
                                DR.Item("DOS_CG") = strDos_CG
                                DR.Item("DOS_COMPTE") = strDos_COMPTE
                                DR.Item("DOS_CLERIB") = strDos_CLERIB
                                ' Both count columns receive the extract's entry count.
                                DR.Item("NB_ECRITURES_FICHIER") = intNumEcritureExtrait
                                DR.Item("NB_ECRITURES") = intNumEcritureExtrait
                                TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("MONTANT_TOTAL") = DR.Item("MONTANT_TOTAL")
                                TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait

                                DR.Item("ECR_MONNAIE") = Trim(Mid(strLigneFichier, 17, 3))
                                ' Debit total at positions 48 to 61 and credit total at 62 to 75,
                                ' each scaled by the decimal digit.
                                DR.Item("MONTANT_DEBITS") = RelevesControlerMontant(Trim(Mid(strLigneFichier, 48, 14)), intMontantIntHebdo)
                                DR.Item("MONTANT_CREDITS") = RelevesControlerMontant(Trim(Mid(strLigneFichier, 62, 14)), intMontantIntHebdo)

                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait
                                intNumEcritureExtrait = 0
                                ' After the total, a new extract header, an entry or another total
                                ' may follow.
                                strCodeEnregistrement = "10/20/30"
                            End If

                        Case "31" 'Infos compl extrait
                            ' A CB statement continues with entries (33) or totals (35). The other
                            ' types continue with 34 entries, a 36 total or a 39 end.
                            If strTypeInfoCompl <> "CB" Then
                                strCodeEnregistrement = "34/36/39" 'Mise à jour du code Enregistement en attente
                            Else
                                strCodeEnregistrement = "33/35"
                            End If

                            If blnRenseignerTable = True Then
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow

                                ' Type 60 does not advance the statement number here. The 36 total
                                ' and the 60/39 path advance it instead, and 39 rows of type 60
                                ' use the number minus one.
                                If strTypeInfoCompl <> "60" Then
                                    intNumReleve += 1
                                End If
                                ' Account fields are cleared for each header. Types handled by
                                ' Case Else keep them empty, and the 36 placeholder row reuses
                                ' whatever the last header left in them.
                                intNumEcriture = 0
                                strDos_CB = ""
                                strDos_CG = ""
                                strDos_COMPTE = ""
                                strDos_CLERIB = ""

                                'Ajout des informations principales
                                Select Case strTypeInfoCompl

                                    ' Coded statement types. The account is at positions 22 to 42,
                                    ' the issuer at 43 to 66 and the statement date at 11 to 16.
                                    Case "12", "20", "21", "22", "23", "41", "61", "63", "71", "76", "77", "79", "80", "81", "83", "88", "B1", "B2", "B3", "B4", "B5", "B6", "A1", "A2", "A3", "A4", "A5", "A6"
                                        strDos_CB = Trim(Mid(strLigneFichier, 22, 5))
                                        strDos_CG = Trim(Mid(strLigneFichier, 27, 5))
                                        strDos_COMPTE = Trim(Mid(strLigneFichier, 32, 11))
                                        strDos_CLERIB = TurboDLL.General.GeneralControlerRib(strDos_CB & strDos_CG & strDos_COMPTE & "00")

                                        DR.Item("CODE_ENREGISTREMENT") = "31"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("EMETEUR") = Trim(Mid(strLigneFichier, 43, 24))
                                        DR.Item("DOS_CB") = strDos_CB
                                        DR.Item("DOS_CG") = strDos_CG
                                        DR.Item("DOS_COMPTE") = strDos_COMPTE
                                        DR.Item("DOS_CLERIB") = strDos_CLERIB
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                        DR.Item("DATE_RELEVE") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))

                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        ' Only headers of these types become the previous extract
                                        ' used by the 80 entries.
                                        drExtraitPrecedent = DR ' L'extrait précédent est maintenant disponible
                                        ' TYPE_ID groups the types: 83, 23 and 63 as CDM, and 81,
                                        ' 21 and 12 as IMP_PREL. The other coded types leave it
                                        ' empty.
                                        Select Case strTypeInfoCompl
                                            Case "83", "23", "63"
                                                DR.Item("TYPE_ID") = "CDM"
                                            Case "81", "21", "12"
                                                DR.Item("TYPE_ID") = "IMP_PREL"
                                        End Select

                                    ' Type 60 keeps the account at positions 78 to 98 and the
                                    ' issuer at 99 to 122 of its header.
                                    Case "60"
                                        strDos_CB = Trim(Mid(strLigneFichier, 78, 5))
                                        strDos_CG = Trim(Mid(strLigneFichier, 83, 5))
                                        strDos_COMPTE = Trim(Mid(strLigneFichier, 88, 11))
                                        strDos_CLERIB = TurboDLL.General.GeneralControlerRib(strDos_CB & strDos_CG & strDos_COMPTE & "00")
                                        DR.Item("CODE_ENREGISTREMENT") = "31"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("EMETEUR") = Trim(Mid(strLigneFichier, 99, 24))
                                        DR.Item("DOS_CB") = strDos_CB
                                        DR.Item("DOS_CG") = strDos_CG
                                        DR.Item("DOS_COMPTE") = strDos_COMPTE
                                        DR.Item("DOS_CLERIB") = strDos_CLERIB
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                        DR.Item("DATE_RELEVE") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))

                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("TYPE_ID") = "RLCR"

                                    ' CB header. Currency code 978 is shown as "EUR", and any
                                    ' other code is stored as it is.
                                    Case "CB"
                                        strDos_CB = Trim(Mid(strLigneFichier, 17, 5))
                                        strDos_CG = Trim(Mid(strLigneFichier, 22, 5))
                                        strDos_COMPTE = Trim(Mid(strLigneFichier, 27, 11))
                                        strDos_CLERIB = TurboDLL.General.GeneralControlerRib(strDos_CB & strDos_CG & strDos_COMPTE & "00")
                                        DR.Item("CODE_ENREGISTREMENT") = "31"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("DOS_CB") = strDos_CB
                                        DR.Item("DOS_CG") = strDos_CG
                                        DR.Item("DOS_COMPTE") = strDos_COMPTE
                                        DR.Item("DOS_CLERIB") = strDos_CLERIB
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString

                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 50, 7))
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 57, 26))
                                        DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 102, 6)))

                                        DR.Item("ECR_MONNAIE") = Trim(Mid(strLigneFichier, 125, 3))
                                        If DR.Item("ECR_MONNAIE").ToString = "978" Then DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("NUMERO_RELEVE") = Trim(Mid(strLigneFichier, 160, 8))

                                    ' Unknown types get a minimal header: no account fields and no
                                    ' dates.
                                    Case Else
                                        DR.Item("CODE_ENREGISTREMENT") = "31"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("EMETEUR") = Trim(Mid(strLigneFichier, 43, 24))
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString

                                End Select

                                'on cherche à ajouter le type OPE , voir pour ne jamais avoir un tableau vide
                                Dim intOpeRow As Integer = -1
                                ' Ajout type Operation
                                If Not tableType Is Nothing Then
                                    ' The label comes from TYPE_INFO_COMPL when the type code is
                                    ' found, and otherwise is "Autres". If the table could not be
                                    ' loaded, TYPE_EXTRAIT stays empty.
                                    intOpeRow = viewType.Find(strTypeInfoCompl)
                                    If intOpeRow <> -1 Then
                                        DR.Item("TYPE_EXTRAIT") = viewType(intOpeRow)("INFO_LIBELLE_OPERATION")
                                    Else
                                        DR.Item("TYPE_EXTRAIT") = "Autres"
                                    End If
                                End If

                                DR.Item("RAPPORT_CONFORMITE") = strMessage
                                DR.Item("NB_ECRITURES") = intNumEcriture
                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                ' Later entries, totals and ends of this statement write back into
                                ' this header through this index.
                                intNumExtraitFichier = TableDetailFichierInfoComplementaire.Rows.Count - 1 'Dernier extrait traité
                                ' The first entry after the header gets position 1.
                                intNumEcriture += 1
                            End If

                        ' CB entry. It is only stored and counted when filling the table.
                        Case "33" 'Ecritures carte bancaire
                            strCodeEnregistrement = "33/35"
                            If blnRenseignerTable = True Then
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow

                                Select Case strTypeInfoCompl
                                    Case "CB"
                                        Dim strMonnaie As String = "EUR"

                                        DR.Item("CODE_ENREGISTREMENT") = "33"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 50, 7))
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 118, 1))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 57, 19))
                                        ' For CB the reject text is read directly from positions
                                        ' 131 to 159, with no lookup.
                                        DR.Item("ECR_MOTIF_REJET") = Trim(Mid(strLigneFichier, 131, 29))
                                        ' Entry amount at positions 184 to 199 and total at 168 to
                                        ' 183, both in cents. For example, "0000000000001000"
                                        ' gives 10.
                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 184, 16)) / 100
                                        DR.Item("MONTANT_TOTAL") = CDbl(Mid(strLigneFichier, 168, 16)) / 100
                                        DR.Item("ECR_MONNAIE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("ECR_MONNAIE")

                                        ' A non-EUR currency at positions 237 to 239 replaces the
                                        ' default shown in INFOS_ADD. A blank field keeps "EUR".
                                        If Trim(Mid(strLigneFichier, 237, 3)) <> "EUR" AndAlso Trim(Mid(strLigneFichier, 237, 3)) <> "" Then
                                            strMonnaie = Mid(strLigneFichier, 237, 3)
                                        End If

                                        ' For a non-zero value at positions 221 to 236,
                                        ' "0000000000001050" gives 10.5 followed by the currency.
                                        ' The decimal separator comes from the current culture.
                                        ' When positions 205 to 239, once trimmed, hold exactly
                                        ' two characters, INFOS_ADD is emptied instead.
                                        If Trim(Mid(strLigneFichier, 221, 16)) <> "" AndAlso Trim(Mid(strLigneFichier, 221, 16)) <> "0" Then
                                            If Trim(Mid(strLigneFichier, 205, 35)).Length <> 2 AndAlso IsNumeric(Mid(strLigneFichier, 221, 16)) Then
                                                DR.Item("INFOS_ADD") = CDbl(Mid(strLigneFichier, 221, 16)) / 100 & " " & strMonnaie
                                            Else
                                                DR.Item("INFOS_ADD") = ""
                                            End If
                                        End If

                                        DR.Item("NUMERO_RELEVE") = Trim(Mid(strLigneFichier, 160, 8))
                                        DR.Item("ECR_DATE2") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 76, 6)))
                                End Select

                                ' The position is not advanced for 33 rows, so every CB entry of a
                                ' statement carries the same value.
                                DR.Item("NB_ECRITURES") = intNumEcriture
                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                intNumEcrituresFichier += 1
                                intNumEcritureExtrait += 1
                                intTotalEnregistrementFichier += 1
                            End If

                        ' The codes allowed after an entry depend on the type. Type 60 has a 36
                        ' total, B3 has 35 sub-totals inside the extract, and the others end with
                        ' 39.
                        Case "34" 'Ecritures de l'extrait
                            If strTypeInfoCompl = "60" Then
                                strCodeEnregistrement = "34/36"
                            ElseIf strTypeInfoCompl = "B3" Then
                                strCodeEnregistrement = "34/35/39"
                            Else
                                strCodeEnregistrement = "34/39"
                            End If

                            If blnRenseignerTable = True Then
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow

                                Select Case strTypeInfoCompl
                                    Case "60"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 43, 24))
                                        DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 67, 6)))
                                        DR.Item("ECR_DATE2") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 183, 6)))
                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        DR.Item("ECR_MONNAIE") = "EUR"

                                        ' Code at position 162: 0 becomes accepted, 1 not accepted
                                        ' and 2 a promissory note. Any other value leaves
                                        ' ECR_LIBELLE1 empty.
                                        Select Case Trim(Mid(strLigneFichier, 162, 1))
                                            Case "0"
                                                DR.Item("ECR_LIBELLE1") = "Accepté"
                                            Case "1"
                                                DR.Item("ECR_LIBELLE1") = "Non accepté"
                                            Case "2"
                                                DR.Item("ECR_LIBELLE1") = "Billet à ordre"
                                        End Select

                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 173, 10))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 163, 10))
                                        DR.Item("TYPE_ID") = "RLCR"

                                    Case "61"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 99, 24))
                                        DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 67, 6)))
                                        DR.Item("ECR_DATE2") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 159, 6)))
                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 138, 1))
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 149, 10))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 139, 10))

                                        ' Recherche du libellé du motif de rejet
                                        Dim intMotif As Integer = -1
                                        If Not tableMotifsRejet Is Nothing Then
                                            ' The two-character code at positions 227 and 228 is
                                            ' looked up in MOTIF_REJET. A match gives "label
                                            ' (code)", and otherwise ECR_MOTIF_REJET stays empty.
                                            intMotif = viewMotifsRejet.Find(Trim(Mid(strLigneFichier, 227, 2)))
                                            If intMotif <> -1 Then
                                                DR.Item("ECR_MOTIF_REJET") = viewMotifsRejet(intMotif)("ECR_LIBMOTIF").ToString & " (" & viewMotifsRejet(intMotif)("ECR_MOTIF_REJET").ToString & ")"
                                            End If
                                        End If

                                        ' The extra fields are read inside their own Try. A
                                        ' failure, such as CDbl on a blank field at positions 201
                                        ' to 212, keeps the fields set before it and lets the row
                                        ' still be added.
                                        Try
                                            ' Complétion des cas d'exclusion
                                            DR.Item("TYPE_ID") = Trim(Mid(strLigneFichier, 78, 5))
                                            DR.Item("INFOS_ADD") = Trim(Mid(strLigneFichier, 83, 5))
                                            DR.Item("STATUT") = Trim(Mid(strLigneFichier, 88, 11))
                                            DR.Item("ECR_MONT_ORI") = CDbl(Mid(strLigneFichier, 201, 12)) / 100
                                            DR.Item("MANDAT_REF") = Trim(Mid(strLigneFichier, 138, 1))
                                            DR.Item("NOM_CREANCIER") = Trim(Mid(strLigneFichier, 149, 10))
                                            DR.Item("DATE_CREATION") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 213, 6)))

                                        Catch ex As Exception
                                            ' Les informations complémentaires non exploitables sont ignorées
                                        End Try

                                    Case "80"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 43, 24))

                                        ' Bank, branch and account of the entry, separated by
                                        ' spaces, without a key.
                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 22, 5)) & " " & Trim(Mid(strLigneFichier, 27, 5)) & " " & Trim(Mid(strLigneFichier, 32, 11))

                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 185, 32))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 129, 24))
                                        DR.Item("ECR_MOTIF_REJET") = Trim(Mid(strLigneFichier, 153, 32))
                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        ' The issuer of this entry fills the header's EMETEUR only
                                        ' when the header has none. This applies only when the
                                        ' previous header was one of the coded types.
                                        If drExtraitPrecedent IsNot Nothing AndAlso TurboDLL.General.IsEmpty(drExtraitPrecedent.Item("EMETEUR"), True) Then
                                            drExtraitPrecedent.Item("EMETEUR") = Trim(Mid(strLigneFichier, 99, 24))
                                        End If

                                    ' Counterparty account plus key in ECR_LIBELLE3, reject label
                                    ' looked up by code, and date at positions 215 to 220. Among
                                    ' these types only 81 receives a TYPE_ID, as IMP_PREL.
                                    Case "81", "71", "88", "B1", "B2", "B3", "B4", "B5", "B6", "A1", "A2", "A3", "A4", "A5", "A6"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 99, 24))

                                        DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 215, 6)))

                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 153, 31))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 78, 5)) & " " & Trim(Mid(strLigneFichier, 83, 5)) & " " & Trim(Mid(strLigneFichier, 88, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 78, 5)) & Trim(Mid(strLigneFichier, 83, 5)) & Trim(Mid(strLigneFichier, 88, 11)) & "00")
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 221, 6))

                                        ' Recherche du libellé du motif de rejet
                                        Dim intMotif As Integer = -1
                                        If Not tableMotifsRejet Is Nothing Then
                                            intMotif = viewMotifsRejet.Find(Trim(Mid(strLigneFichier, 227, 2)))
                                            If intMotif <> -1 Then
                                                DR.Item("ECR_MOTIF_REJET") = viewMotifsRejet(intMotif)("ECR_LIBMOTIF").ToString & " (" & viewMotifsRejet(intMotif)("ECR_MOTIF_REJET").ToString & ")"
                                            End If
                                        End If

                                        Select Case strTypeInfoCompl
                                            Case "81", "21", "12"
                                                DR.Item("TYPE_ID") = "IMP_PREL"
                                        End Select

                                    ' Entries of types 21 and 12 are both stored with
                                    ' CODE_OPERATION "21". ECR_LIBELLE1 joins the two 31-character
                                    ' texts at positions 153 and 184.
                                    Case "21", "12"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = "21"
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 99, 24))

                                        DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 215, 6)))
                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 153, 31)) & " " & Trim(Mid(strLigneFichier, 184, 31))
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 221, 6))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 78, 5)) & " " & Trim(Mid(strLigneFichier, 83, 5)) & " " & Trim(Mid(strLigneFichier, 88, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 78, 5)) & Trim(Mid(strLigneFichier, 83, 5)) & Trim(Mid(strLigneFichier, 88, 11)) & "00")

                                        ' Recherche du libellé du motif de rejet
                                        Dim intMotif As Integer = -1
                                        If Not tableMotifsRejet Is Nothing Then
                                            intMotif = viewMotifsRejet.Find(Trim(Mid(strLigneFichier, 227, 2)))
                                            If intMotif <> -1 Then
                                                DR.Item("ECR_MOTIF_REJET") = viewMotifsRejet(intMotif)("ECR_LIBMOTIF").ToString & " (" & viewMotifsRejet(intMotif)("ECR_MOTIF_REJET").ToString & ")"
                                            End If
                                        End If

                                        Select Case strTypeInfoCompl
                                            Case "81", "21", "12"
                                                DR.Item("TYPE_ID") = "IMP_PREL"
                                        End Select

                                    ' Two accounts, each with a computed key: the first at
                                    ' positions 78 to 98 and the second at 185 to 205. Type 63
                                    ' reads its second account five positions further on.
                                    Case "23", "83"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 99, 24))

                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 78, 5)) & " " & Trim(Mid(strLigneFichier, 83, 5)) & " " & Trim(Mid(strLigneFichier, 88, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 78, 5)) & Trim(Mid(strLigneFichier, 83, 5)) & Trim(Mid(strLigneFichier, 88, 11)) & "00")
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 185, 5)) & " " & Trim(Mid(strLigneFichier, 190, 5)) & " " & Trim(Mid(strLigneFichier, 195, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 185, 5)) & Trim(Mid(strLigneFichier, 190, 5)) & Trim(Mid(strLigneFichier, 195, 11)) & "00")

                                        Select Case strTypeInfoCompl
                                            Case "83", "23"
                                                DR.Item("TYPE_ID") = "CDM"
                                        End Select

                                    Case "63"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 99, 24))

                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 78, 5)) & " " & Trim(Mid(strLigneFichier, 83, 5)) & " " & Trim(Mid(strLigneFichier, 88, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 78, 5)) & Trim(Mid(strLigneFichier, 83, 5)) & Trim(Mid(strLigneFichier, 88, 11)) & "00")
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 190, 5)) & " " & Trim(Mid(strLigneFichier, 195, 5)) & " " & Trim(Mid(strLigneFichier, 200, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 190, 5)) & Trim(Mid(strLigneFichier, 195, 5)) & Trim(Mid(strLigneFichier, 200, 11)) & "00")

                                        Select Case strTypeInfoCompl
                                            Case "63"
                                                DR.Item("TYPE_ID") = "CDM"
                                        End Select

                                    ' These types use the same layout as type 80 but take the date
                                    ' from positions 11 to 16. They do not update the previous
                                    ' header's issuer.
                                    Case "20", "22", "76", "79", "77"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        DR.Item("ECR_DESTINATAIRE") = Trim(Mid(strLigneFichier, 43, 24))
                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 22, 5)) & " " & Trim(Mid(strLigneFichier, 27, 5)) & " " & Trim(Mid(strLigneFichier, 32, 11))
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 185, 32))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 129, 24))
                                        DR.Item("ECR_MOTIF_REJET") = Trim(Mid(strLigneFichier, 153, 32))
                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))

                                    ' Type 41 keeps the entry amount at positions 181 to 192 and a
                                    ' total at 229 to 240.
                                    Case "41"
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture

                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 43, 5)) & " " & Trim(Mid(strLigneFichier, 48, 5)) & " " & Trim(Mid(strLigneFichier, 53, 11))
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 64, 7))
                                        DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 95, 24)) & " " & Trim(Mid(strLigneFichier, 119, 7))
                                        DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 181, 12)) / 100
                                        DR.Item("MONTANT_TOTAL") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))

                                    ' For other types the layout comes from strInfoIni as (start,
                                    ' length) pairs from index 1, and element 0 is not read. For
                                    ' example, {x, "10", "5", "30", "8"} gives Mid(line,10,5) & "
                                    ' " & Mid(line,30,8). The first start is raised to 1 when it
                                    ' is 0 or less, and later starts when they are 1 or less.
                                    Case Else
                                        DR.Item("CODE_ENREGISTREMENT") = "34"
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        Dim intCompt As Integer = 1

                                        For intCompt = 1 To CInt((strInfoIni.Length - 1) / 2)
                                            If intCompt = 1 Then
                                                DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, IIf(CDbl(strInfoIni(intCompt * 2 - 1)) <= 0, 1, strInfoIni(intCompt * 2 - 1)), strInfoIni(intCompt * 2)))
                                            Else
                                                DR.Item("ECR_LIBELLE1") = DR.Item("ECR_LIBELLE1").ToString & " " & Trim(Mid(strLigneFichier, IIf(CDbl(strInfoIni(intCompt * 2 - 1)) - 1 <= 0, 1, strInfoIni(intCompt * 2 - 1)), strInfoIni(intCompt * 2)))
                                            End If
                                        Next

                                End Select
                                ' Entry rows carry their position, not the extract count. They
                                ' also count towards the file, the extract and the total.
                                DR.Item("NB_ECRITURES") = intNumEcriture
                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                intNumEcrituresFichier += 1
                                intNumEcritureExtrait += 1
                                intTotalEnregistrementFichier += 1
                            End If

                        Case "35" 'Totaux de l'extrait
                            ' For B3, a 35 sits inside the extract. It is only checked: no row is
                            ' added and no counter is reset.
                            If strTypeInfoCompl <> "B3" Then
                                ' After extract totals, the next statement header is expected.
                                strCodeEnregistrement = "31" 'Mise à jour du code Enregistement en attente
                                intIndexLigneExtrait = 0
                                If blnRenseignerTable = True Then
                                    DR = Nothing
                                    DR = TableDetailFichierInfoComplementaire.NewRow
                                    intNumEcriture += 1
                                    'Ajout des informations principales
                                    Select Case strTypeInfoCompl
                                        Case "CB"
                                            DR.Item("NOM_FICHIER") = infoFichier.Name
                                            DR.Item("CODE_ENREGISTREMENT") = "35"
                                            DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                            DR.Item("ID_RELEVE") = intNumReleve
                                            DR.Item("ID_ECRITURE") = intNumEcriture
                                            DR.Item("NB_ECRITURES") = intNumEcritureExtrait
                                            DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 50, 7))
                                            ' Debits, credits and the two commission totals are
                                            ' 16-character amounts in cents starting at positions
                                            ' 88, 104, 120 and 136.
                                            DR.Item("MONTANT_DEBITS") = CDbl(Mid(strLigneFichier, 88, 16)) / 100
                                            DR.Item("MONTANT_CREDITS") = CDbl(Mid(strLigneFichier, 104, 16)) / 100
                                            DR.Item("MONTANT_COMM_DEBITS") = CDbl(Mid(strLigneFichier, 120, 16)) / 100
                                            DR.Item("MONTANT_COMM_CREDITS") = CDbl(Mid(strLigneFichier, 136, 16)) / 100
                                            DR.Item("MONTANT_TOTAL") = CDbl(Mid(strLigneFichier, 168, 16)) / 100
                                            DR.Item("ECR_MONNAIE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("ECR_MONNAIE")
                                            DR.Item("NUMERO_RELEVE") = Trim(Mid(strLigneFichier, 160, 8))
                                            DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 184, 1))
                                            DR.Item("DATE_REGLEMENT") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))
                                    End Select
                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                    ' The header receives the extract's entry count and the total
                                    ' amount read at positions 168 to 183.
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("MONTANT_TOTAL") = DR.Item("MONTANT_TOTAL")
                                End If
                                ' Reset in both modes so the next extract counts from zero.
                                intNumEcritureExtrait = 0
                            End If

                        ' Statement total. It adds a 36 row, then a placeholder 31 header for the
                        ' next statement, and moves the header index to that placeholder.
                        Case "36" 'Totaux de controles du releve
                            strCodeEnregistrement = "34/36/39" 'Mise à jour du code Enregistement en attente
                            If blnRenseignerTable = True Then

                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow
                                'Ajout des informations principales
                                DR.Item("NOM_FICHIER") = infoFichier.Name
                                DR.Item("CODE_ENREGISTREMENT") = "36"
                                DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                DR.Item("ID_RELEVE") = intNumReleve
                                DR.Item("ID_ECRITURE") = intNumEcriture
                                DR.Item("ECR_MONTANT") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                DR.Item("ECR_MONNAIE") = "EUR"
                                DR.Item("DATE_REGLEMENT") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))
                                ' Uses the count kept across extracts since the last 36, which is
                                ' why that counter is reset just below.
                                DR.Item("NB_ECRITURES") = intNumEcrituresFichier
                                DR.Item("DOS_CB") = Trim(Mid(strLigneFichier, 78, 5))
                                DR.Item("DOS_CG") = Trim(Mid(strLigneFichier, 83, 5))
                                DR.Item("DOS_COMPTE") = Trim(Mid(strLigneFichier, 88, 11))
                                DR.Item("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 78, 5)) & Trim(Mid(strLigneFichier, 83, 5)) & Trim(Mid(strLigneFichier, 88, 11)) & "00")
                                DR.Item("NUMERO_RELEVE") = Trim(Mid(strLigneFichier, 17, 8))
                                ' Type, date and report are copied from the current header so the
                                ' total row can be shown without a join.
                                DR.Item("TYPE_EXTRAIT") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("TYPE_EXTRAIT")
                                DR.Item("DATE_RELEVE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DATE_RELEVE")
                                DR.Item("EMETEUR") = Trim(Mid(strLigneFichier, 99, 24))
                                DR.Item("RAPPORT_CONFORMITE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("RAPPORT_CONFORMITE")
                                DR.Item("MONTANT_TOTAL") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcrituresFichier
                                intNumEcrituresFichier = 0

                                ' The placeholder header gets the next statement number and the
                                ' next position.
                                intNumReleve += 1
                                intNumEcriture += 1

                                ' ****************
                                'Ajout des informations principales du releve
                                ' *****************
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow
                                DR.Item("CODE_ENREGISTREMENT") = "31"
                                DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                DR.Item("ID_RELEVE") = intNumReleve
                                ' The issuer is copied from the statement just closed. The account
                                ' fields come from the last 31 header, which are empty for the
                                ' types that clear them.
                                DR.Item("EMETEUR") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("EMETEUR")
                                DR.Item("DOS_CB") = strDos_CB
                                DR.Item("DOS_CG") = strDos_CG
                                DR.Item("DOS_COMPTE") = strDos_COMPTE
                                DR.Item("DOS_CLERIB") = strDos_CLERIB
                                DR.Item("NOM_FICHIER") = infoFichier.Name
                                DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                DR.Item("DATE_RELEVE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DATE_RELEVE")

                                DR.Item("ID_ECRITURE") = intNumEcriture
                                DR.Item("TYPE_EXTRAIT") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("TYPE_EXTRAIT")

                                Select Case strTypeInfoCompl
                                    Case "81", "21", "12"
                                        DR.Item("TYPE_ID") = "IMP_PREL"
                                End Select

                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                ' Remembered so that a 39 of type 60 that arrives straight after
                                ' this can delete the placeholder.
                                blnAjoutRelev = True
                                ' The placeholder now becomes the header that later back-fills
                                ' use.
                                intNumExtraitFichier = TableDetailFichierInfoComplementaire.Rows.Count - 1
                            End If

                        Case "39" 'Fin d'extrait
                            ' An extract end is followed by a new statement header, and the line
                            ' index restarts.
                            strCodeEnregistrement = "31" 'Mise à jour du code Enregistement en attente
                            intIndexLigneExtrait = 0

                            If blnRenseignerTable = True Then
                                DR = Nothing
                                DR = TableDetailFichierInfoComplementaire.NewRow
                                intNumEcriture += 1
                                'Ajout des informations principales
                                Select Case strTypeInfoCompl
                                    Case "61", "81", "71", "88", "20", "21", "23", "63", "80", "83", "77", "22", "76", "79", "B1", "B2", "B3", "B4", "B5", "B6", "A1", "A2", "A3", "A4", "A5", "A6"
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("CODE_ENREGISTREMENT") = "39"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("NB_ECRITURES") = intNumEcritureExtrait
                                        ' A blank amount becomes 0. Otherwise "000000012345" at
                                        ' positions 229 to 240 gives 123.45.
                                        If Trim(Mid(strLigneFichier, 229, 12)) = "" Then
                                            DR.Item("MONTANT_TOTAL") = 0
                                        Else
                                            DR.Item("MONTANT_TOTAL") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        End If
                                        ' The statement header receives the total read here.
                                        TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("MONTANT_TOTAL") = DR.Item("MONTANT_TOTAL")
                                        DR.Item("ECR_MONNAIE") = "EUR"

                                        ' The first matching Case wins, so 83, 63 and 23 become
                                        ' CDM, while 81, 21 and 12 become IMP_PREL.
                                        Select Case strTypeInfoCompl
                                            Case "83", "63", "23"
                                                DR.Item("TYPE_ID") = "CDM"
                                            Case "81", "63", "23", "21", "12"
                                                DR.Item("TYPE_ID") = "IMP_PREL"
                                        End Select

                                    ' For type 60, when the table's last row is a 31 header, the
                                    ' extract had no entries. If that header is the 36
                                    ' placeholder, it is deleted; calling Delete on a row that was
                                    ' added and never accepted removes it from the table.
                                    ' Otherwise a zero-amount 36 total is added for the empty
                                    ' statement.
                                    Case "60"
                                        If TableDetailFichierInfoComplementaire.Rows.Count > 0 Then
                                            If TableDetailFichierInfoComplementaire.Rows(TableDetailFichierInfoComplementaire.Rows.Count - 1).Item("CODE_ENREGISTREMENT").ToString = "31" Then
                                                If blnAjoutRelev = True Then
                                                    blnAjoutRelev = False
                                                    TableDetailFichierInfoComplementaire.Rows(TableDetailFichierInfoComplementaire.Rows.Count - 1).Delete()
                                                Else
                                                    If blnRenseignerTable = True Then
                                                        Dim DROPENEG As DataRow
                                                        DROPENEG = TableDetailFichierInfoComplementaire.NewRow

                                                        DROPENEG.Item("NOM_FICHIER") = infoFichier.Name
                                                        DROPENEG.Item("CODE_ENREGISTREMENT") = "36"
                                                        DROPENEG.Item("CODE_OPERATION") = strTypeInfoCompl
                                                        DROPENEG.Item("ID_RELEVE") = intNumReleve
                                                        DROPENEG.Item("ID_ECRITURE") = intNumEcriture
                                                        DROPENEG.Item("ECR_MONTANT") = 0
                                                        DROPENEG.Item("ECR_MONNAIE") = "EUR"
                                                        DROPENEG.Item("NB_ECRITURES") = intNumEcrituresFichier
                                                        DROPENEG.Item("DOS_CB") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DOS_CB")
                                                        DROPENEG.Item("DOS_CG") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DOS_CG")
                                                        DROPENEG.Item("DOS_COMPTE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DOS_COMPTE")
                                                        DROPENEG.Item("DOS_CLERIB") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DOS_CLERIB")
                                                        DROPENEG.Item("NUMERO_RELEVE") = ""
                                                        DROPENEG.Item("TYPE_EXTRAIT") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("TYPE_EXTRAIT")
                                                        DROPENEG.Item("EMETEUR") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("EMETEUR")
                                                        DROPENEG.Item("RAPPORT_CONFORMITE") = TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("RAPPORT_CONFORMITE")
                                                        DROPENEG.Item("MONTANT_TOTAL") = 0
                                                        TableDetailFichierInfoComplementaire.Rows.Add(DROPENEG)

                                                        TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait

                                                        intNumEcrituresFichier = 0

                                                        ' The statement number moves ahead here, as it does
                                                        ' after a 36, so the 39 row below can use the number
                                                        ' minus one.
                                                        intNumReleve += 1
                                                    End If
                                                End If
                                            End If
                                        End If
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("CODE_ENREGISTREMENT") = "39"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        ' Worked case: after a 31 stored with number 1 and
                                        ' followed directly by 39, the zero 36 moves the counter
                                        ' to 2, so this row gets 1, the same as its header.
                                        DR.Item("ID_RELEVE") = intNumReleve - 1
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("NB_ECRITURES") = intNumEcritureExtrait
                                        If Trim(Mid(strLigneFichier, 229, 12)) = "" Then
                                            DR.Item("MONTANT_TOTAL") = 0
                                        Else
                                            DR.Item("MONTANT_TOTAL") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        End If

                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("DATE_REGLEMENT") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))
                                        ' The position restarts after each type-60 end.
                                        intNumEcriture = 0

                                    ' Type 41 stores the end total and the settlement date from
                                    ' positions 11 to 16.
                                    Case "41"
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("CODE_ENREGISTREMENT") = "39"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("NB_ECRITURES") = intNumEcritureExtrait
                                        If Trim(Mid(strLigneFichier, 229, 12)) = "" Then
                                            DR.Item("MONTANT_TOTAL") = 0
                                        Else
                                            DR.Item("MONTANT_TOTAL") = CDbl(Mid(strLigneFichier, 229, 12)) / 100
                                        End If
                                        DR.Item("ECR_MONNAIE") = "EUR"
                                        DR.Item("DATE_REGLEMENT") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6)))

                                    ' Other types store a 39 row without amount or currency.
                                    Case Else

                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("CODE_ENREGISTREMENT") = "39"
                                        DR.Item("CODE_OPERATION") = strTypeInfoCompl
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("NB_ECRITURES") = intNumEcritureExtrait

                                End Select
                                TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                ' The header's entry count is updated from the extract counter for
                                ' all types except 60. For 60 it is updated from the cross-extract
                                ' counter, and only when rows follow the header row.
                                If strTypeInfoCompl <> "60" Then
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait
                                ElseIf intNumExtraitFichier < TableDetailFichierInfoComplementaire.Rows.Count - 1 Then
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcrituresFichier
                                End If
                            End If
                            ' Reset in both modes, whether or not a row was stored.
                            intNumEcritureExtrait = 0

                        ' Currency-rate file. One summary row per 08 record, with the three-digit
                        ' count at positions 29 to 31 added to the file total and the statement
                        ' counter. A non-numeric count throws.
                        Case "08" 'Cours de devise
                            Select Case strTypeInfoCompl
                                Case "COURS_DEVISE"

                                    DR = TableDetailFichierInfoComplementaire.NewRow

                                    DR.Item("NOM_FICHIER") = infoFichier.Name
                                    DR.Item("DATE_RELEVE") = Transmission.TransmissionFormaterDates(Trim(Mid(strLigneFichier, 15, 6)))
                                    DR.Item("CODE_ENREGISTREMENT") = "COURS_DEVISE"
                                    DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                    DR.Item("NB_ECRITURES") = CInt(Trim(Mid(strLigneFichier, 29, 3)))
                                    DR.Item("TYPE_EXTRAIT") = "Cours de devise"
                                    DR.Item("NB_ECRITURES_FICHIER") = CInt(Trim(Mid(strLigneFichier, 29, 3)))
                                    DR.Item("TYPE_ID") = "COURS_DEVISE"
                                    intTotalEnregistrementFichier += CInt(Trim(Mid(strLigneFichier, 29, 3)))
                                    intNumReleve += CInt(Trim(Mid(strLigneFichier, 29, 3)))
                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                    ' After a rate summary, any rate record may follow.
                                    strCodeEnregistrement = "03/06/08"
                            End Select

                        ' File header for the file-based types. Each one opens a statement and
                        ' becomes the header row that later records update.
                        Case "01" 'Enregistement entete fichier
                            Select Case strTypeInfoCompl

                                Case "CBDebit"
                                    intNumReleve += 1
                                    intNumEcriture = 0

                                    DR = TableDetailFichierInfoComplementaire.NewRow
                                    DR.Item("ID_RELEVE") = intNumReleve
                                    DR.Item("ID_ECRITURE") = intNumEcriture
                                    DR.Item("RAPPORT_CONFORMITE") = strMessage
                                    DR.Item("NB_ECRITURES") = intNumEcriture
                                    DR.Item("NOM_FICHIER") = infoFichier.Name
                                    DR.Item("CODE_OPERATION") = "CD"
                                    DR.Item("CODE_ENREGISTREMENT") = "01"
                                    DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString

                                    DR.Item("DOS_CB") = Trim(Mid(strLigneFichier, 33, 5))
                                    DR.Item("DOS_CG") = Trim(Mid(strLigneFichier, 38, 5))
                                    DR.Item("DOS_COMPTE") = Trim(Mid(strLigneFichier, 22, 11))
                                    DR.Item("TYPE_EXTRAIT") = "Relevé Débits Carte Bancaire"
                                    ' Total of the CBDebit file at positions 91 to 104, with two
                                    ' decimals.
                                    DR.Item("MONTANT_TOTAL") = RelevesControlerMontant(Mid(strLigneFichier, 91, 14), 2)
                                    DR.Item("TYPE_ID") = "CB Debit"
                                    ' The end code allowed for CBDebit after its header is 07,
                                    ' whereas the initial list for that type allowed 09.
                                    strCodeEnregistrement = "01/04/07"
                                    DR.Item("RAPPORT_CONFORMITE") = strMessage
                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                    intNumExtraitFichier = TableDetailFichierInfoComplementaire.Rows.Count - 1 'Dernier extrait traité
                                    intNumEcriture += 1

                                Case "FLUXCB"
                                    intNumReleve += 1
                                    intNumEcriture = 0
                                    intNumEcrituresFichier = 0
                                    DR = TableDetailFichierInfoComplementaire.NewRow
                                    DR.Item("ID_RELEVE") = intNumReleve
                                    DR.Item("ID_ECRITURE") = intNumEcriture
                                    DR.Item("RAPPORT_CONFORMITE") = strMessage
                                    DR.Item("NB_ECRITURES") = intNumEcriture
                                    DR.Item("NOM_FICHIER") = infoFichier.Name
                                    DR.Item("CODE_OPERATION") = "CD"
                                    DR.Item("CODE_ENREGISTREMENT") = "01"
                                    DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString

                                    ' Account fields of FLUXCB start at positions 39, 45 and 50,
                                    ' with a 12-character account.
                                    DR.Item("DOS_CB") = Trim(Mid(strLigneFichier, 39, 5))
                                    DR.Item("DOS_CG") = Trim(Mid(strLigneFichier, 45, 5))
                                    DR.Item("DOS_COMPTE") = Trim(Mid(strLigneFichier, 50, 12))
                                    DR.Item("TYPE_EXTRAIT") = "Relevé Débits Carte Bancaire"

                                    DR.Item("TYPE_ID") = "CB Debit"
                                    strCodeEnregistrement = "01/02/09"
                                    DR.Item("RAPPORT_CONFORMITE") = strMessage
                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                    intNumExtraitFichier = TableDetailFichierInfoComplementaire.Rows.Count - 1 'Dernier extrait traité
                                    intNumEcriture += 1

                                Case "LC"
                                    intNumReleve += 1
                                    intNumEcriture = 0
                                    intNumEcrituresFichier = 0
                                    DR = TableDetailFichierInfoComplementaire.NewRow
                                    DR.Item("ID_RELEVE") = intNumReleve
                                    DR.Item("RAPPORT_CONFORMITE") = strMessage
                                    DR.Item("NB_ECRITURES") = intNumEcriture
                                    DR.Item("NOM_FICHIER") = infoFichier.Name
                                    DR.Item("CODE_OPERATION") = "LC"
                                    DR.Item("CODE_ENREGISTREMENT") = "01"
                                    DR.Item("TYPE_EXTRAIT") = "Restitution Lettre Chèques"
                                    DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString

                                    Dim strdate_creation As String = Trim(Mid(strLigneFichier, 11, 6))
                                    ' ParseExact throws on a value that is not six digits in
                                    ' yyMMdd form, which ends the file with an error.
                                    Dim dtdate_creation As Date = DateTime.ParseExact(strdate_creation, "yyMMdd", System.Globalization.CultureInfo.InvariantCulture)
                                    DR.Item("DATE_CREATION") = dtdate_creation

                                    DR.Item("DOS_CB") = Trim(Mid(strLigneFichier, 19, 5))
                                    DR.Item("DOS_CG") = Trim(Mid(strLigneFichier, 24, 5))
                                    DR.Item("DOS_COMPTE") = Trim(Mid(strLigneFichier, 29, 11))
                                    ' LC headers store the holder name from positions 40 to 74.
                                    ' They fill no account key.
                                    DR.Item("NOM_TITULAIRE") = Trim(Mid(strLigneFichier, 40, 35))
                                    strCodeEnregistrement = "01/04/09"
                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                    intNumExtraitFichier = TableDetailFichierInfoComplementaire.Rows.Count - 1 'Dernier extrait traité
                                    intNumEcriture += 1
                            End Select

                        ' FLUXCB card transaction. It is added in both modes and its issuer is
                        ' copied back onto the header.
                        Case "02"
                            ' Spécifique Flux CB
                            '----------------------------------------------
                            Select Case strTypeInfoCompl
                                Case "FLUXCB"
                                    Dim strDate As String
                                    Dim strLibelleDORVIMEX1 As String
                                    Dim strdate_regl As String
                                    Dim dtdate_reg As Date
                                    Dim strdate_deb As String
                                    Dim dtdate_deb As Date
                                    Dim strValeurZ12Montant As String
                                    Dim strValeurZ12Mont As String

                                    ' Issuer at positions 14 to 32, kept untrimmed and reused for
                                    ' the header.
                                    strEmeteurFluxCBdebit = Mid(strLigneFichier, 14, 19)
                                    DR = TableDetailFichierInfoComplementaire.NewRow
                                    DR.Item("ID_RELEVE") = intNumReleve
                                    DR.Item("ID_ECRITURE") = intNumEcriture
                                    DR.Item("NB_ECRITURES") = intNumEcriture
                                    DR.Item("NOM_FICHIER") = infoFichier.Name
                                    DR.Item("TYPE_EXTRAIT") = "Relevé Débits Carte Bancaire"
                                    DR.Item("CODE_ENREGISTREMENT") = "04"
                                    DR.Item("CODE_OPERATION") = "CD"
                                    DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                    DR.Item("NOM_TITULAIRE") = Trim(Mid(strLigneFichier, 33, 25))
                                    strDate = Trim(Mid(strLigneFichier, 86, 3))
                                    strLibelleDORVIMEX1 = Trim(Mid(strLigneFichier, 61, 25))

                                    strdate_regl = Trim(Mid(strLigneFichier, 91, 6))
                                    ' Settlement date in yyMMdd and debit date in yyyyMMdd. Either
                                    ' ParseExact throws on a malformed value.
                                    dtdate_reg = DateTime.ParseExact(strdate_regl, "yyMMdd", System.Globalization.CultureInfo.InvariantCulture)
                                    DR.Item("DATE_REGLEMENT") = dtdate_reg

                                    strdate_deb = Trim(Mid(strLigneFichier, 97, 8))
                                    dtdate_deb = DateTime.ParseExact(strdate_deb, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
                                    DR.Item("DATE_DEBIT") = dtdate_deb
                                    DR.Item("LIBELLE_TRANS") = strDate & " - " & strLibelleDORVIMEX1

                                    ' "000" at positions 58 to 60 marks an immediate transaction,
                                    ' and any other value a deferred one.
                                    If Trim(Mid(strLigneFichier, 58, 3)) = "000" Then
                                        DR.Item("TYPE_TRANS") = "immédiat"
                                    Else
                                        DR.Item("TYPE_TRANS") = "différé"
                                    End If

                                    DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 113, 49))
                                    DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 106, 7))
                                    DR.Item("MCC") = Trim(Mid(strLigneFichier, 153, 4))
                                    DR.Item("EMETEUR") = strEmeteurFluxCBdebit

                                    strValeurZ12Montant = Mid(strLigneFichier, 157, 12)
                                    ' The amount, converted amount, original amount and commission
                                    ' are 12-character fields at positions 157, 169, 181 and 219,
                                    ' each converted by Montant2Decimal. The original amount also
                                    ' gets the currency code from positions 193 to 195.
                                    strValeurZ12Mont = Montant2Decimal(strValeurZ12Montant)
                                    DR.Item("ECR_MONTANT") = strValeurZ12Mont   'Montant ---- Position 157 

                                    strValeurZ12Montant = Mid(strLigneFichier, 169, 12)
                                    strValeurZ12Mont = Montant2Decimal(strValeurZ12Montant)
                                    DR.Item("ECR_MONT_CONV") = strValeurZ12Mont   'Montant converti ---- Position 169 

                                    strValeurZ12Montant = Mid(strLigneFichier, 181, 12)
                                    strValeurZ12Mont = Montant2Decimal(strValeurZ12Montant) & " " & Mid(strLigneFichier, 193, 3)
                                    DR.Item("ECR_MONT_ORI") = strValeurZ12Mont

                                    strValeurZ12Montant = Mid(strLigneFichier, 219, 12)
                                    strValeurZ12Mont = Montant2Decimal(strValeurZ12Montant)
                                    DR.Item("COMMISSION") = strValeurZ12Mont

                                    intNumEcrituresFichier += 1
                                    intNumEcritureExtrait += 1
                                    intTotalEnregistrementFichier += 1

                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                    ' The header receives the issuer, a date from positions 33 to
                                    ' 38 and the extract's running entry count.
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("EMETEUR") = strEmeteurFluxCBdebit
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DATE_RELEVE") = Transmission.TransmissionFormaterDates(Trim(Mid(strLigneFichier, 33, 6)))
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcritureExtrait
                            End Select

                        Case "07"
                            Select Case strTypeInfoCompl
                                Case "CBDebit"
                                    ' The CBDebit file end writes the cross-extract entry count
                                    ' into the header.
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcrituresFichier
                            End Select

                        Case "04"
                            Select Case strTypeInfoCompl

                                ' NF entries: each 04 record is a self-contained row with
                                ' NB_ECRITURES 1 and its own statement number.
                                Case "NF"
                                    Dim intDecimale As Integer
                                    Dim dblValeurQuantieme As Double
                                    Dim dblValeurAnnee As Double

                                    'Enregistrement émetteur
                                    DR = TableDetailFichierInfoComplementaire.NewRow()
                                    DR.Item("NOM_FICHIER") = infoFichier.Name
                                    DR.Item("CODE_ENREGISTREMENT") = "NF"
                                    DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                    DR.Item("DOS_BANQUE") = Trim(Mid(strLigneFichier, 17, 5))
                                    DR.Item("DOS_CB") = Trim(Mid(strLigneFichier, 49, 6))
                                    DR.Item("DOS_CG") = Trim(Mid(strLigneFichier, 55, 5))
                                    DR.Item("EMETEUR") = Trim(Mid(strLigneFichier, 60, 19))
                                    DR.Item("CODE_OPERATION") = Trim(Mid(strLigneFichier, 88, 3))
                                    ' The decimal count at positions 95 and 96 scales the amount
                                    ' at 97 to 111 and the commission at 180 to 194. For example,
                                    ' "02" with "000000000012345" gives 123.45.
                                    intDecimale = CInt(Trim(Mid(strLigneFichier, 95, 2)))
                                    DR.Item("ECR_MONTANT") = (CDbl(Mid(strLigneFichier, 97, 15))) / (10 ^ intDecimale)
                                    DR.Item("ECR_MONNAIE") = Trim(Mid(strLigneFichier, 92, 3))
                                    DR.Item("MONTANT_COMM_DEBITS") = (CDbl(Mid(strLigneFichier, 180, 15))) / (10 ^ intDecimale)

                                    ' Quantieme + annee
                                    dblValeurQuantieme = CInt(Mid(Trim(Mid(strLigneFichier, 132, 5)), 3, 3))
                                    dblValeurAnnee = CInt(Left(Trim(Mid(strLigneFichier, 132, 5)), 2)) + 2000
                                    DR.Item("DATE_REGLEMENT") = Format(ConversionDateQuantieme(CInt(dblValeurQuantieme), CInt(dblValeurAnnee)), "dd/MM/yyyy")

                                    DR.Item("ECR_DATE1") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 213, 5)))
                                    DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 145, 16)) & " (" & Trim(Mid(strLigneFichier, 161, 16)) & " - " & Trim(Mid(strLigneFichier, 177, 3)) & ")"
                                    DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 212, 1))
                                    DR.Item("ECR_LIBELLE3") = Trim(Mid(strLigneFichier, 28, 9)) & " - " & Trim(Mid(strLigneFichier, 37, 12))
                                    DR.Item("NB_ECRITURES") = 1

                                    ' The total at positions 117 to 131 has its own decimal count
                                    ' at 115 and 116.
                                    intDecimale = CInt(Trim(Mid(strLigneFichier, 115, 2)))
                                    DR.Item("MONTANT_TOTAL") = (CDbl(Mid(strLigneFichier, 117, 15))) / (10 ^ intDecimale)
                                    DR.Item("ECR_MOTIF_REJET") = Trim(Mid(strLigneFichier, 112, 3))
                                    DR.Item("ICQX") = Trim(Mid(strLigneFichier, 218, 4))
                                    ' Ajout type Operation
                                    If Not tableType Is Nothing Then
                                        ' The label is looked up by the operation code at
                                        ' positions 88 to 90. An unknown code gives "Autres
                                        ' (code)".
                                        Dim intOpeRow As Integer = viewType.Find(Trim(Mid(strLigneFichier, 88, 3)))
                                        If intOpeRow <> -1 Then
                                            DR.Item("TYPE_EXTRAIT") = viewType(intOpeRow)("INFO_LIBELLE_OPERATION")
                                        Else
                                            DR.Item("TYPE_EXTRAIT") = "Autres (" & Trim(Mid(strLigneFichier, 88, 3)) & ")"
                                        End If
                                    End If
                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)

                                    ' Every NF record counts as one statement and one entry for
                                    ' the file totals.
                                    intNumReleve += 1
                                    intTotalEnregistrementFichier += 1

                                Case "CBDebit"

                                    DR = TableDetailFichierInfoComplementaire.NewRow()
                                    ' A CBDebit 04 with "S" at position 8 only sets the issuer
                                    ' carried into later entries. The trimmed last 13 characters
                                    ' of positions 66 to 83 are passed to ComblerString with "X"
                                    ' and 12, and no row is added.
                                    If Trim(Mid(strLigneFichier, 8, 1)) = "S" Then
                                        Dim strTempLigne As String = Trim(Right(Mid(strLigneFichier, 66, 18), 13))
                                        strEmeteurFluxCBdebit = TurboDLL.General.ComblerString(strTempLigne, False, "X", 12)
                                    Else
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        DR.Item("ID_ECRITURE") = intNumEcriture
                                        DR.Item("NB_ECRITURES") = intNumEcriture
                                        DR.Item("NOM_FICHIER") = infoFichier.Name
                                        DR.Item("CODE_ENREGISTREMENT") = "04"
                                        DR.Item("CODE_OPERATION") = "CD"
                                        DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                        ' Settlement and statement dates are built from YYMMDD at
                                        ' positions 33 to 38 with "20" as the century prefix. Val
                                        ' gives 0 for non-numeric parts.
                                        DR.Item("DATE_REGLEMENT") = DateSerial(Val("20" & Mid(strLigneFichier, 33, 2)), Val(Mid(strLigneFichier, 35, 2)), Val(Mid(strLigneFichier, 37, 2)))
                                        DR.Item("DATE_RELEVE") = DateSerial(Val("20" & Mid(strLigneFichier, 33, 2)), Val(Mid(strLigneFichier, 35, 2)), Val(Mid(strLigneFichier, 37, 2)))
                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 18, 15))
                                        DR.Item("ECR_LIBELLE2") = Trim(Mid(strLigneFichier, 84, 15))
                                        DR.Item("EMETEUR") = strEmeteurFluxCBdebit
                                        ' Amount at positions 91 to 104 with two decimals, as for
                                        ' the CBDebit header total.
                                        DR.Item("ECR_MONTANT") = RelevesControlerMontant(Mid(strLigneFichier, 91, 14), 2)
                                        DR.Item("ID_RELEVE") = intNumReleve
                                        intNumEcrituresFichier += 1
                                        intNumEcritureExtrait += 1
                                        intTotalEnregistrementFichier += 1
                                        TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                        ' The header receives the current issuer and a date from
                                        ' the same positions.
                                        TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("EMETEUR") = strEmeteurFluxCBdebit
                                        TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("DATE_RELEVE") = Transmission.TransmissionFormaterDates(Trim(Mid(strLigneFichier, 33, 6)))
                                    End If

                                Case "LC"
                                    DR = TableDetailFichierInfoComplementaire.NewRow()
                                    DR.Item("ID_RELEVE") = intNumReleve
                                    DR.Item("ID_ECRITURE") = intNumEcriture
                                    DR.Item("NB_ECRITURES") = intNumEcriture
                                    DR.Item("NOM_FICHIER") = infoFichier.Name
                                    DR.Item("CODE_ENREGISTREMENT") = "04"
                                    DR.Item("CODE_OPERATION") = "LC"
                                    DR.Item("DATE_RECEPTION") = infoFichier.CreationTime.ToString
                                    DR.Item("TYPE_EXTRAIT") = "Restitution Lettre Chèques"

                                    ' ---------------------------------------
                                    If Trim(Mid(strLigneFichier, 69, 1)).Equals("1") = False Then
                                        DR.Item("COMPTE_CLIENT") = Trim(Mid(strLigneFichier, 9, 9))
                                        DR.Item("CODE_ENTITE") = Trim(Mid(strLigneFichier, 18, 3))
                                        DR.Item("NUMERO_CHEQUE") = Trim(Mid(strLigneFichier, 21, 7))
                                        DR.Item("ECR_MONTANT") = Trim(Mid(strLigneFichier, 28, 17))

                                        Dim Montant As Double = 0
                                        ' The amount is in cents. For example, "12345" gives
                                        ' 123.45, converted to text in the current culture, and an
                                        ' unparsable value gives 0.
                                        Double.TryParse(CStr(DR.Item("ECR_MONTANT")), Montant)
                                        DR.Item("ECR_MONTANT") = (Montant / 100).ToString()

                                        Dim strdate_creat As String = Trim(Mid(strLigneFichier, 45, 10))
                                        Dim dtdate_creat As Date = Nothing
                                        ' An unparsable date leaves CHEQUE_CREATION empty instead
                                        ' of raising an error.
                                        If DateTime.TryParseExact(strdate_creat, "yyyy-MM-dd", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None, dtdate_creat) Then
                                            DR.Item("CHEQUE_CREATION") = dtdate_creat
                                        End If

                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 55, 60))
                                        Dim strAdresse As String = Trim(Mid(strLigneFichier, 115, 40)) & " " & Trim(Mid(strLigneFichier, 155, 40)) & " - " & Trim(Mid(strLigneFichier, 195, 5)) & " " & Trim(Mid(strLigneFichier, 200, 35))
                                        DR.Item("ADRESSE") = strAdresse

                                        Dim strStatut As String = Trim(Mid(strLigneFichier, 235, 1))
                                        DR.Item("CODE_STATUT") = strStatut

                                        ' Status codes X, P and 5 leave STATUT empty, and any code
                                        ' not listed becomes LOHX.
                                        Select Case strStatut
                                            Case "7" : DR.Item("STATUT") = "LOHE"
                                            Case "O" : DR.Item("STATUT") = "LOHO"
                                            Case "X"
                                                ' Pas de statut
                                            Case "Y" : DR.Item("STATUT") = "LOHA"
                                            Case "P"
                                                ' Pas de statut
                                            Case "C" : DR.Item("STATUT") = "LOHP"
                                            Case "5"
                                                ' Pas de description
                                            Case "Q" : DR.Item("STATUT") = "LOHN"
                                            Case Else : DR.Item("STATUT") = "LOHX"
                                        End Select

                                        ' The associated date is not read for files whose name
                                        ' contains "LOHN".
                                        If infoFichier.Name.Contains("LOHN") = False Then
                                            Dim strdate_assoc As String = Trim(Mid(strLigneFichier, 236, 10))
                                            Dim dtdate_assoc As Date = Nothing
                                            If DateTime.TryParseExact(strdate_assoc, "yyyy-MM-dd", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None, dtdate_assoc) Then
                                                DR.Item("DATE_ASSOCIE") = dtdate_assoc
                                            End If
                                        End If

                                        DR.Item("DEVISE") = Trim(Mid(strLigneFichier, 246, 3))
                                        DR.Item("MATRICULE_PRESTATAIRE") = Trim(Mid(strLigneFichier, 249, 15))
                                    Else
                                        ' Alternative layout: the status is fixed to LOHM, the
                                        ' entity and status code are "-", and the creation time is
                                        ' read as yyyyMMddHHmm.
                                        DR.Item("COMPTE_CLIENT") = Trim(Mid(strLigneFichier, 9, 9))
                                        DR.Item("CODE_ENTITE") = "-"
                                        Dim strdate_creat As String = Trim(Mid(strLigneFichier, 18, 12))
                                        Dim dtdate_creat As Date = Nothing
                                        If DateTime.TryParseExact(strdate_creat, "yyyyMMddHHmm", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None, dtdate_creat) Then
                                            DR.Item("CHEQUE_CREATION") = dtdate_creat
                                        End If

                                        DR.Item("STATUT") = "LOHM"
                                        DR.Item("ECR_MONTANT") = Trim(Mid(strLigneFichier, 46, 15))

                                        Dim Montant As Double = 0
                                        Double.TryParse(CStr(DR.Item("ECR_MONTANT")), Montant)
                                        DR.Item("ECR_MONTANT") = (Montant / 100).ToString()

                                        Dim strdate_assoc As String = Trim(Mid(strLigneFichier, 61, 8))
                                        Dim dtdate_assoc As Date = Nothing
                                        If DateTime.TryParseExact(strdate_assoc, "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None, dtdate_assoc) Then
                                            DR.Item("DATE_ASSOCIE") = dtdate_assoc
                                        End If

                                        DR.Item("ECR_LIBELLE1") = Trim(Mid(strLigneFichier, 70, 40))
                                        Dim strAdresse As String = Trim(Mid(strLigneFichier, 110, 40)) & " " & Trim(Mid(strLigneFichier, 150, 40)) & " - " & Trim(Mid(strLigneFichier, 190, 5)) & " " & Trim(Mid(strLigneFichier, 195, 35))
                                        DR.Item("ADRESSE") = strAdresse

                                        DR.Item("NUMERO_CHEQUE") = Trim(Mid(strLigneFichier, 230, 7))
                                        DR.Item("DEVISE") = Trim(Mid(strLigneFichier, 237, 3))
                                        DR.Item("MATRICULE_PRESTATAIRE") = Trim(Mid(strLigneFichier, 271, 15))
                                        DR.Item("CODE_STATUT") = "-"
                                    End If
                                    ' ---------------------------------------

                                    TableDetailFichierInfoComplementaire.Rows.Add(DR)
                                    ' Unlike the other types, LC advances the entry position on
                                    ' each cheque, so consecutive cheques get increasing
                                    ' positions.
                                    intNumEcrituresFichier += 1
                                    intNumEcritureExtrait += 1
                                    intTotalEnregistrementFichier += 1
                                    intNumEcriture += 1
                            End Select

                        ' End of file. LC writes its entry count and its number of statements into
                        ' the header, and FLUXCB writes its entry count.
                        Case "09" 'Fin de fichier
                            Select Case strTypeInfoCompl
                                Case "LC"
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcrituresFichier
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES_FICHIER") = intNumEcrituresFichier
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_EXTRAITS_FICHIER") = intNumReleve
                                Case "FLUXCB"
                                    TableDetailFichierInfoComplementaire.Rows(intNumExtraitFichier).Item("NB_ECRITURES") = intNumEcrituresFichier
                                Case Else
                                    DR = TableDetailFichierInfoComplementaire.NewRow
                                    DR.Item("CODE_ENREGISTREMENT") = "09"
                            End Select

                    End Select
                Loop
                ' Runs after the loop, including when it stopped on a failing line. The counts
                ' reached so far are stored for this file name.
                ReleveRenseignerNbExtraitsParFichier(infoFichier.Name, intNumReleve, strTypeInfoCompl)
                ReleveRenseignerNbEcrituresParFichier(infoFichier.Name, intTotalEnregistrementFichier, strTypeInfoCompl)

                ' Suppression des extraits vides 
                If Not General.gblnEditionExtraitsVides Then
                    If intTotalEnregistrementFichier = 0 Then
                        Try
                            Dim drRowsToRemove() As DataRow = TableDetailFichierInfoComplementaire.Select("NOM_FICHIER = '" & TurboDLL.General.CleanSqlArgument(infoFichier.Name, True) & "'")
                            For cpt As Integer = 0 To drRowsToRemove.Length - 1
                                TableDetailFichierInfoComplementaire.Rows.Remove(drRowsToRemove(cpt))
                            Next
                        Catch exRow As Exception
                            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la suppression des extraits vides depuis les informations complémentaires : " & exRow.Message & vbNewLine & exRow.StackTrace)
                        End Try
                    End If
                End If
            Catch exc As Exception
                ' The message carries the number of checked lines and the exception text. The
                ' helper receives the statement number and bank code reached so far.
                strMessage = "Erreur dans le fichier à la ligne " & CStr(intCompteurLigneProcess) & "." & exc.Message
                ReleveInfoComplErreurFichierRemise(strMessage, intCompteurLigneProcess, intNumReleve, strDos_CB, infoFichier)
            End Try
            ' Reached after both the normal path and the Catch, so the reader is closed in either
            ' case.
            lectureFichier.Close()
        Else
            Dim intCpt As Integer
            intCpt = 1

            ' Recherche du nom du fichier après le dernier séparateur
            Do While InStr(intCpt, strFichierInfoComplementaire, "\", CompareMethod.Text) <> 0
                ' Moves past each backslash. For "a\b\c.txt", intCpt goes from 1 to 3 to 5, and
                ' Substring(4) gives "c.txt". A name without a backslash is kept whole.
                intCpt = InStr(intCpt, strFichierInfoComplementaire, "\", CompareMethod.Text) + 1
            Loop

            strMessage = "Fichier inexistant."
            ' Rows stored under this file name are removed, so a file that has disappeared leaves
            ' no stale detail.
            ReleveSupprimerEnregistrementLiesAuFichierInfoComplementaire(strFichierInfoComplementaire.Substring(intCpt - 1))
        End If
        ' An empty string means the file was read without a failing line or an exception.
        Return strMessage

    End Function

#End Region


End Module
