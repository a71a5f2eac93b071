' Checks imported bank files before integration. A fixed-width LCR statement file is read line by
' line, each 240-character record is validated, and '31' header, '34' entry and '36' closing
' records become rows of TableDetailFichierReleveLCR. An accounting-entries file is only counted
' through IntegrationEcrituresComptables and summarised in one row of
' TableDetailFichierEcrituresComptables. In a statement file, the record types allowed next and
' the expected sequence number are passed to the validator with each line, and the index of the
' current header row is kept so the closing record can write its count, total and date back into
' it. When a file is missing, both checkers remove any rows already stored under its name with the
' per-file delete helpers; after a clean statement pass, entry-less files or empty statements are
' purged unless the empty-extract option is set.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module Releves


#Region "Déclaration des variables pour les tables de globales du module"
#End Region

#Region "Déclaration des procédures liées aux relevés"

#Region "Déclaration des procédures qui peuvent etre partagées"

    ''' <summary>
    ''' Removes every row of TableDetailFichierReleveLCR whose NOM_FICHIER equals the given name.
    ''' The view is sorted on NOM_FICHIER so Find can locate a match; each found row is deleted,
    ''' which takes it out of the view's current rows, and Find runs again until it returns -1. The
    ''' index starts at 0 only so the Do Until loop makes its first Find; a name with no rows ends
    ''' the loop on the first pass.
    ''' </summary>
    Private Sub ReleveSupprimerEnregistrementLiesAuFichierReleveLCR(ByVal strNomDuFichier As String)
#Region "Déclaration des variables"
        Dim DataViewReleveLCR As DataView
        Dim intIndexTableReleveLCR As Integer
#End Region
        intIndexTableReleveLCR = 0
        DataViewReleveLCR = New DataView(TableDetailFichierReleveLCR)
        DataViewReleveLCR.Sort = "NOM_FICHIER"
        Dim ObjValue As Object
        ObjValue = strNomDuFichier
        Do Until intIndexTableReleveLCR = -1
            intIndexTableReleveLCR = DataViewReleveLCR.Find(ObjValue)
            If intIndexTableReleveLCR <> -1 Then
                DataViewReleveLCR(intIndexTableReleveLCR).Delete()
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Same search-and-delete loop as the statement helper, applied to
    ''' TableDetailFichierEcrituresComptables, so every row recorded for one accounting-entries file
    ''' is removed; an unknown name deletes nothing.
    ''' </summary>
    Private Sub ReleveSupprimerEnregistrementLiesAuFichierEcritureComptable(ByVal strNomDuFichier As String)
#Region "Déclaration des variables"
        Dim DataViewReleveLCR As DataView
        Dim intIndexTableReleveLCR As Integer
#End Region
        intIndexTableReleveLCR = 0
        DataViewReleveLCR = New DataView(TableDetailFichierEcrituresComptables)
        DataViewReleveLCR.Sort = "NOM_FICHIER"
        Dim ObjValue As Object
        ObjValue = strNomDuFichier
        Do Until intIndexTableReleveLCR = -1
            intIndexTableReleveLCR = DataViewReleveLCR.Find(ObjValue)
            If intIndexTableReleveLCR <> -1 Then
                DataViewReleveLCR(intIndexTableReleveLCR).Delete()
            End If
        Loop
    End Sub


    ''' <summary>
    ''' Deletes across the whole statement table, not only one file, every row whose
    ''' NB_ECRITURES_RELEVE is set and equal to 0, then returns True only if no rows remain. Rows
    ''' with a null count, such as '34' entry rows, which are built without that column, are kept.
    ''' Example: a '31' header and its '36' closing row both holding 0 are removed, while a header
    ''' updated to 3 entries stays.
    ''' </summary>
    Function ReleveSupprimerExtraitsVidesReleveLCR() As Boolean

        Dim intIndex As Integer
        intIndex = 0
        ' The index only advances when a row is kept: deleting a row added since the last
        ' AcceptChanges takes it out of Rows, so the next row slides into the same index and is
        ' tested on the next pass, and Rows.Count is re-read each time.
        Do While intIndex <= TableDetailFichierReleveLCR.Rows.Count - 1
            If TableDetailFichierReleveLCR.Rows(intIndex)("NB_ECRITURES_RELEVE") IsNot System.DBNull.Value AndAlso _
               DirectCast(TableDetailFichierReleveLCR.Rows(intIndex)("NB_ECRITURES_RELEVE"), Integer) = 0 Then
                TableDetailFichierReleveLCR.Rows(intIndex).Delete()
            Else
                intIndex += 1
            End If
        Loop
        If TableDetailFichierReleveLCR.Rows.Count = 0 Then Return True
        Return False
    End Function
#End Region

#Region "Déclaration des procédures concernant les importations des ecritures comptables"


    ''' <summary>
    ''' Checks an accounting-entries file by asking RecupererNbEcritures for its number of entries
    ''' in the given format. With at least one entry, a summary row marked "oui" is added to
    ''' TableDetailFichierEcrituresComptables; with none, no row is added. The returned text is the
    ''' report after that call, the error text built in the Catch, or "Fichier inexistant." when the
    ''' path does not exist.
    ''' </summary>
    Function RelevesControleConformiteFichiersEcrituresComptables(ByVal strFichierEcritureComptablePP As String, _
                                                                ByVal blnRenseignerTable As Boolean, _
                                                                ByVal strFormat As String) As String

#Region "Déclaration des variables"
        Dim objInfosFichierPP As FileInfo
        Dim intNumLigneDansFichier As Integer
        Dim strFichierIntegrable As String
        Dim intNbEcritures As Integer
        Dim strRapportConformite As String
        Dim intNumColonneDansFichier As Integer
#End Region

        intNumLigneDansFichier = 0

        intNumColonneDansFichier = 0
        strFichierIntegrable = "non"
        intNbEcritures = 0
        strRapportConformite = String.Empty
        intNumLigneDansFichier = 0

        Dim StreamFichierPP As System.IO.StreamReader
        If System.IO.File.Exists(strFichierEcritureComptablePP) Then
            ' The read-only bit is cleared only when the attributes are exactly ReadOnly or
            ' ReadOnly plus Archive; SetAttributes then replaces them with Archive alone. Another
            ' combination, such as ReadOnly with Hidden, fails both equality tests and is left as
            ' it is.
            If System.IO.File.GetAttributes(strFichierEcritureComptablePP) = (System.IO.FileAttributes.ReadOnly _
               Or System.IO.FileAttributes.Archive) Or System.IO.File.GetAttributes(strFichierEcritureComptablePP) = System.IO.FileAttributes.ReadOnly Then
                System.IO.File.SetAttributes(strFichierEcritureComptablePP, System.IO.FileAttributes.Archive)
            End If
            objInfosFichierPP = New System.IO.FileInfo(strFichierEcritureComptablePP)
            ' The reader uses the system default encoding and is closed in Finally; the count
            ' itself is obtained by RecupererNbEcritures from the file path, not through this
            ' reader.
            StreamFichierPP = New System.IO.StreamReader(objInfosFichierPP.FullName, System.Text.Encoding.Default)

            intNumLigneDansFichier = 0
            Try

                ' strRapportConformite is passed along with the path and strFormat, and its value
                ' after the call becomes the COMMENTAIRE of the summary row.
                intNbEcritures = IntegrationEcrituresComptables.RecupererNbEcritures(objInfosFichierPP.FullName, strRapportConformite, strFormat)
                If intNbEcritures = 0 Then
                    strFichierIntegrable = "non"
                Else
                    strFichierIntegrable = "oui"
                    ' NOM_FICHIER holds the short file name, the key later used by
                    ' ReleveSupprimerEnregistrementLiesAuFichierEcritureComptable to find these
                    ' rows again.
                    Dim NewRowDetailRelevesLCR As DataRow
                    NewRowDetailRelevesLCR = TableDetailFichierEcrituresComptables.NewRow
                    NewRowDetailRelevesLCR("NOM_FICHIER") = objInfosFichierPP.Name
                    NewRowDetailRelevesLCR("DATE_CREATION") = objInfosFichierPP.CreationTime
                    NewRowDetailRelevesLCR("COMMENTAIRE") = strRapportConformite
                    NewRowDetailRelevesLCR("IS_INTEGRABLE") = strFichierIntegrable
                    NewRowDetailRelevesLCR("NB_ECRITURE") = intNbEcritures
                    TableDetailFichierEcrituresComptables.Rows.Add(NewRowDetailRelevesLCR)
                End If
            Catch genExcept As System.Exception
                ' Any exception from counting or building the row becomes a report starting with
                ' "Erreur dans le fichier" plus the exception message. That report goes to
                ' ReleveErreurFichierEcritureComptable with the FileInfo and "-", and with line
                ' and column counters that are both still 0 here.
                strRapportConformite = "Erreur dans le fichier à la ligne " & intNumLigneDansFichier & _
                vbCrLf & genExcept.Message
                ReleveErreurFichierEcritureComptable(strRapportConformite, intNumLigneDansFichier, intNumColonneDansFichier, "-", objInfosFichierPP)
            Finally
                StreamFichierPP.Close()
            End Try
        Else
            ' File missing: the loop finds the text after the last backslash. InStr is 1-based, so
            ' intIndex ends one past the last backslash. Example: "C:\in\a.txt" gives 3 → 4, then
            ' 6 → 7, then 0, so Substring(6) is "a.txt"; a path with no backslash keeps intIndex
            ' at 1 and uses the whole string.
            Dim intIndex As Integer
            intIndex = 1
            Do While InStr(intIndex, strFichierEcritureComptablePP, "\", CompareMethod.Text) <> 0
                intIndex = InStr(intIndex, strFichierEcritureComptablePP, "\", CompareMethod.Text) + 1
            Loop
            strRapportConformite = "Fichier inexistant."
            ' Removing the rows keyed by that name stops the table from listing a file that no
            ' longer exists.
            ReleveSupprimerEnregistrementLiesAuFichierEcritureComptable(strFichierEcritureComptablePP.Substring(intIndex - 1))
        End If
        Return strRapportConformite

    End Function


#End Region

#Region "Déclaration des procédures concernant les importations des relevés"
    ' Fonction déterminant si un fichier de relevé est intégrable ou non
    Function RelevesControleConformiteFichiersReleveLCR(ByVal strFichierReleveLCR As String, _
                                                        ByVal blnRenseignerTable As Boolean) As String

#Region "Déclaration des variables"
        ' Each line is checked by RelevesControlerEnregistrementsFichiersReleveLCR; the first
        ' failure stops reading and becomes the returned report. When blnRenseignerTable is True,
        ' each statement yields a '31' header row, one '34' row per entry and a '36' closing row.
        ' All of them are tagged with the file name and an ID_RELEVE counter.
        Dim objInfosFichierDPS As FileInfo
        Dim intNumLigneDansFichier As Integer
        Dim intIdReleveLcr As Integer
        ' Row index of the current '31' header in TableDetailFichierReleveLCR; the '36' and '39'
        ' branches write counts and totals back into that row.
        Dim intIndexInsertionCorps As Integer
        Dim intNbEcritures As Integer
        ' intNbEcritures counts the '34' records of the current statement and is reset when a
        ' statement closes; intNbEcrituresComptabilisables counts them for the whole file and is
        ' never reset.
        Dim intNbEcrituresComptabilisables As Integer
        ' Sequence number expected on the next record; it restarts after every '39', so numbering
        ' is checked per group running from '31' to '39'.
        Dim intEnregistrementDansLeReleveCourant As Integer
        Dim intIndexInsertionTemp As Integer
        Dim strRapportConformite As String
        Dim strLigneReleve As String
        Dim strEnregistrementEnAttente As String
        Dim NewRowDetailFichierReleveLcr As DataRow
        Dim strBqe As String
        Dim strGui As String
        Dim strNumCompte As String
        Dim strRib As String
        ' True only while the last '31' row in the table is the provisional header opened after a
        ' '36'; a following '39' uses it to delete that row instead of closing it.
        Dim blnIsReleveCorrect As Boolean

#End Region
        strRapportConformite = ""
        strLigneReleve = ""
        ' Record types allowed next, slash-separated for InStr tests; starting with "31" means a
        ' file must begin with a header.
        strEnregistrementEnAttente = "31"
        intIdReleveLcr = 0
        intIndexInsertionCorps = 0
        intNbEcritures = 0
        intNbEcrituresComptabilisables = 0
        intEnregistrementDansLeReleveCourant = 0
        strBqe = ""
        strGui = ""
        strNumCompte = ""
        strRib = ""
        blnIsReleveCorrect = False
        intNumLigneDansFichier = 0
        Dim StreamFichierDPS As System.IO.StreamReader
        If System.IO.File.Exists(strFichierReleveLCR) Then
            ' Same read-only handling as for accounting files: only exactly ReadOnly, or ReadOnly
            ' plus Archive, is replaced by Archive.
            If System.IO.File.GetAttributes(strFichierReleveLCR) = (System.IO.FileAttributes.ReadOnly _
               Or System.IO.FileAttributes.Archive) Or System.IO.File.GetAttributes(strFichierReleveLCR) = System.IO.FileAttributes.ReadOnly Then
                System.IO.File.SetAttributes(strFichierReleveLCR, System.IO.FileAttributes.Archive)
            End If
            objInfosFichierDPS = New System.IO.FileInfo(strFichierReleveLCR)
            StreamFichierDPS = New System.IO.StreamReader(objInfosFichierDPS.FullName, System.Text.Encoding.Default)

            intNumLigneDansFichier = 0
            Try
                ' In the REL_INFORMATIONS_COMPLEMENTAIRES node the table is emptied first, so only
                ' this file's rows are listed; elsewhere rows from earlier files stay and are told
                ' apart by NOM_FICHIER.
                If General.gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES Then
                    TableDetailFichierReleveLCR.BeginLoadData()
                    TableDetailFichierReleveLCR.Clear()
                    TableDetailFichierReleveLCR.EndLoadData()
                End If
                ' Boucle de lecture du fichier
                Do While StreamFichierDPS.Peek >= 0
                    strLigneReleve = StreamFichierDPS.ReadLine
                    ' Each apostrophe is replaced by a single space, so the line length stays the
                    ' same and neither the 240-character check nor the fixed column positions
                    ' below are affected.
                    strLigneReleve = Replace(strLigneReleve, "'", " ")
                    intNumLigneDansFichier += 1
                    ' Incremented before validation, so the first line of the file, and the first
                    ' record after each '39', must carry 000001.
                    intEnregistrementDansLeReleveCourant += 1

                    strRapportConformite = RelevesControlerEnregistrementsFichiersReleveLCR(strLigneReleve, strEnregistrementEnAttente, intEnregistrementDansLeReleveCourant)
                    If strRapportConformite <> "" Then
                        strRapportConformite = "Erreur " & strRapportConformite & " Dans le fichier à la ligne " & intNumLigneDansFichier & "."
                        ' On the first invalid record, every row already built for this file is
                        ' dropped and replaced by one '31' row carrying the report, so the file
                        ' appears once with its error. DOS_CB comes from columns 78-82 of the
                        ' rejected line, and Exit Do means later records are never checked.
                        If blnRenseignerTable Then
                            ReleveSupprimerEnregistrementLiesAuFichierReleveLCR(objInfosFichierDPS.Name)
                            NewRowDetailFichierReleveLcr = Nothing
                            NewRowDetailFichierReleveLcr = TableDetailFichierReleveLCR.NewRow
                            NewRowDetailFichierReleveLcr("CODE_ENREGISTREMENT") = "31"
                            NewRowDetailFichierReleveLcr("ID_RELEVE") = intIdReleveLcr
                            NewRowDetailFichierReleveLcr("NOM_FICHIER") = objInfosFichierDPS.Name
                            NewRowDetailFichierReleveLcr("DATE_RECEPTION") = objInfosFichierDPS.CreationTime.ToString()
                            NewRowDetailFichierReleveLcr("RAPPORT_CONFORMITE") = strRapportConformite
                            NewRowDetailFichierReleveLcr("DOS_CB") = Trim(Mid(strLigneReleve, 78, 5))
                            NewRowDetailFichierReleveLcr("DOS_INTITULE") = ""
                            TableDetailFichierReleveLCR.Rows.Add(NewRowDetailFichierReleveLcr)
                        End If
                        Exit Do
                    End If

                    ' Only validated records reach this point. Each branch also sets the types
                    ' allowed next: '31' → '34/36/39', '34' → '34/36', '36' → '34/36/39', '39' →
                    ' '31'.
                    Select Case Left(strLigneReleve, 2)
                        ' Cas où composant le relevé
                        Case "31"
                            strEnregistrementEnAttente = "34/36/39"
                            If blnRenseignerTable Then
                                Dim DataRowDossier As DataTable
                                DataRowDossier = Nothing
                                NewRowDetailFichierReleveLcr = Nothing
                                NewRowDetailFichierReleveLcr = TableDetailFichierReleveLCR.NewRow
                                ' A statement id is only taken when rows are built, so with
                                ' blnRenseignerTable False intIdReleveLcr stays 0, and that is the
                                ' statement count passed after the loop.
                                intIdReleveLcr += 1
                                strBqe = ""
                                strGui = ""
                                strNumCompte = ""
                                strRib = ""
                                ' Fixed columns of a '31' record (Mid is 1-based): bank code
                                ' 78-82, branch code 83-87, account 88-98, recipient 99-122. The
                                ' key column gets GeneralControlerRib's result for these three
                                ' codes followed by "00".
                                strBqe = Trim(Mid(strLigneReleve, 78, 5))
                                strGui = Trim(Mid(strLigneReleve, 83, 5))
                                strNumCompte = Trim(Mid(strLigneReleve, 88, 11))
                                strRib = TurboDLL.General.GeneralControlerRib(strBqe & strGui & strNumCompte & "00")
                                NewRowDetailFichierReleveLcr("CODE_ENREGISTREMENT") = "31"
                                NewRowDetailFichierReleveLcr("ID_RELEVE") = intIdReleveLcr
                                NewRowDetailFichierReleveLcr("DESTINATAIRE") = Trim(Mid(strLigneReleve, 99, 24))
                                NewRowDetailFichierReleveLcr("DOS_CB") = strBqe
                                NewRowDetailFichierReleveLcr("DOS_CG") = strGui
                                NewRowDetailFichierReleveLcr("DOS_COMPTE") = strNumCompte
                                NewRowDetailFichierReleveLcr("DOS_CLERIB") = strRib
                                NewRowDetailFichierReleveLcr("NOM_FICHIER") = objInfosFichierDPS.Name
                                NewRowDetailFichierReleveLcr("DATE_RECEPTION") = objInfosFichierDPS.CreationTime.ToString()
                                NewRowDetailFichierReleveLcr("REL_DEVISE") = "EUR"
                                intIndexInsertionTemp = -1
                                ' Find with a three-element key needs DataViewCompte sorted on
                                ' three columns matching bank, branch and account in that order.
                                ' An unknown account leaves -1, and the descriptive columns then
                                ' get empty strings.
                                intIndexInsertionTemp = TurboDLL.Releve.DataViewCompte.Find(New String() {strBqe, strGui, strNumCompte})
                                If intIndexInsertionTemp <> -1 Then
                                    If TurboDLL.Releve.DataViewCompte(intIndexInsertionTemp)("DOS_INTITULE") IsNot System.DBNull.Value Then
                                        NewRowDetailFichierReleveLcr("DOS_INTITULE") = TurboDLL.Releve.DataViewCompte(intIndexInsertionTemp)("DOS_INTITULE")
                                    Else
                                        NewRowDetailFichierReleveLcr("DOS_INTITULE") = ""
                                    End If

                                    ' SOC_NOM is copied as it is, a null included, whereas the
                                    ' other three columns replace a null with an empty string.
                                    NewRowDetailFichierReleveLcr("SOC_NOM") = TurboDLL.Releve.DataViewCompte(intIndexInsertionTemp)("SOC_NOM")
                                    If TurboDLL.Releve.DataViewCompte(intIndexInsertionTemp)("DOS_BANQUE") IsNot System.DBNull.Value Then
                                        NewRowDetailFichierReleveLcr("DOS_BANQUE") = TurboDLL.Releve.DataViewCompte(intIndexInsertionTemp)("DOS_BANQUE")
                                    Else
                                        NewRowDetailFichierReleveLcr("DOS_BANQUE") = ""
                                    End If

                                    If TurboDLL.Releve.DataViewCompte(intIndexInsertionTemp)("DOS_AGENCE") IsNot System.DBNull.Value Then
                                        NewRowDetailFichierReleveLcr("DOS_AGENCE") = TurboDLL.Releve.DataViewCompte(intIndexInsertionTemp)("DOS_AGENCE")
                                    Else
                                        NewRowDetailFichierReleveLcr("DOS_AGENCE") = ""
                                    End If

                                Else
                                    NewRowDetailFichierReleveLcr("DOS_INTITULE") = ""
                                    NewRowDetailFichierReleveLcr("SOC_NOM") = ""
                                    NewRowDetailFichierReleveLcr("DOS_BANQUE") = ""
                                    NewRowDetailFichierReleveLcr("DOS_AGENCE") = ""
                                End If
                                ' The header starts at 0 entries. A closing record later
                                ' overwrites this count; a header left at 0 is what
                                ' ReleveSupprimerExtraitsVidesReleveLCR removes.
                                NewRowDetailFichierReleveLcr("NB_ECRITURES_RELEVE") = 0
                                NewRowDetailFichierReleveLcr("RAPPORT_CONFORMITE") = strRapportConformite
                                TableDetailFichierReleveLCR.Rows.Add(NewRowDetailFichierReleveLcr)
                                ' The header was just appended, so its index is the last one.
                                ' Keeping it lets the closing record update this row after '34'
                                ' rows have been added behind it.
                                intIndexInsertionCorps = TableDetailFichierReleveLCR.Rows.Count - 1
                            End If


                            ' Cas où enregistrements de chaque effet
                        Case "34"
                            strEnregistrementEnAttente = "34/36"
                            If blnRenseignerTable Then
                                NewRowDetailFichierReleveLcr = Nothing
                                NewRowDetailFichierReleveLcr = TableDetailFichierReleveLCR.NewRow

                                NewRowDetailFichierReleveLcr("CODE_ENREGISTREMENT") = "34"
                                NewRowDetailFichierReleveLcr("ID_RELEVE") = intIdReleveLcr
                                NewRowDetailFichierReleveLcr("NOM_FICHIER") = objInfosFichierDPS.Name
                                ' Columns of a '34' entry: drawer 43-66, drawee 99-122, due date
                                ' 67-72 (left unset when "000000"), entry date 155-160, acceptance
                                ' 162, drawer reference 163-172, drawee reference 173-182,
                                ' creation date 183-188, amount 229-240, settlement date 11-16.
                                NewRowDetailFichierReleveLcr("ECR_NOM_TIREUR") = Trim(Mid(strLigneReleve, 43, 24))
                                NewRowDetailFichierReleveLcr("ECR_NOM_TIRE") = Trim(Mid(strLigneReleve, 99, 24))
                                If Trim(Mid(strLigneReleve, 67, 6)) <> "000000" Then NewRowDetailFichierReleveLcr("ECR_DATEECHEANCE") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneReleve, 67, 6)))
                                NewRowDetailFichierReleveLcr("ECR_DATECREATION") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneReleve, 183, 6)))
                                NewRowDetailFichierReleveLcr("ECR_DATEENTREE") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneReleve, 155, 6)))
                                ' Amounts are in cents: "000000012345" gives 12345 / 100 = 123.45.
                                ' A blank or non-numeric field makes CDbl throw, which ends the
                                ' file in the Catch below.
                                NewRowDetailFichierReleveLcr("ECR_MONTANT") = CDbl(Mid(strLigneReleve, 229, 12)) / 100
                                NewRowDetailFichierReleveLcr("DATE_REGLEMENT") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneReleve, 11, 6)))
                                ' Acceptance codes 0 to 3 map to labels; any other value leaves
                                ' ECR_ACCEPTATION unset.
                                Select Case Trim(Mid(strLigneReleve, 162, 1))
                                    Case "0"
                                        NewRowDetailFichierReleveLcr("ECR_ACCEPTATION") = "Non accepté"
                                    Case "1"
                                        NewRowDetailFichierReleveLcr("ECR_ACCEPTATION") = "Accepté"
                                    Case "2"
                                        NewRowDetailFichierReleveLcr("ECR_ACCEPTATION") = "Billet à ordre"
                                    Case "3"
                                        NewRowDetailFichierReleveLcr("ECR_ACCEPTATION") = "En attente"
                                End Select
                                NewRowDetailFichierReleveLcr("ECR_REFTIRE") = Trim(Mid(strLigneReleve, 173, 10))
                                NewRowDetailFichierReleveLcr("ECR_REFTIREUR") = Trim(Mid(strLigneReleve, 163, 10))
                                TableDetailFichierReleveLCR.Rows.Add(NewRowDetailFichierReleveLcr)
                            End If
                            ' Both counters grow for every '34', even when no rows are built, so
                            ' the file total passed after the loop does not depend on
                            ' blnRenseignerTable.
                            intNbEcritures += 1
                            intNbEcrituresComptabilisables += 1
                            ' Cas où en-tete de fin de relevé
                        Case "36"
                            strEnregistrementEnAttente = "34/36/39"
                            If blnRenseignerTable Then
                                NewRowDetailFichierReleveLcr = Nothing
                                NewRowDetailFichierReleveLcr = TableDetailFichierReleveLCR.NewRow

                                NewRowDetailFichierReleveLcr("NOM_FICHIER") = objInfosFichierDPS.Name
                                NewRowDetailFichierReleveLcr("CODE_ENREGISTREMENT") = "36"
                                NewRowDetailFichierReleveLcr("ID_RELEVE") = intIdReleveLcr
                                ' A blank amount on the closing record gives 0 instead of raising.
                                ' The statement number comes from 17-24, the limit date from 25-30
                                ' and the value date from 31-36.
                                NewRowDetailFichierReleveLcr("ECR_MONTANT") = If(Trim(Mid(strLigneReleve, 229, 12)) = "", 0.0, CDbl(Mid(strLigneReleve, 229, 12)) / 100)
                                NewRowDetailFichierReleveLcr("DATE_REGLEMENT") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneReleve, 11, 6)))
                                NewRowDetailFichierReleveLcr("DATE_LIMITE") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneReleve, 25, 6)))
                                NewRowDetailFichierReleveLcr("DATE_VALEUR") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneReleve, 31, 6)))
                                NewRowDetailFichierReleveLcr("NB_ECRITURES_RELEVE") = intNbEcritures
                                NewRowDetailFichierReleveLcr("DESTINATAIRE") = Trim(Mid(strLigneReleve, 99, 24))
                                NewRowDetailFichierReleveLcr("REL_DEVISE") = "EUR"
                                NewRowDetailFichierReleveLcr("DOS_CB") = Trim(Mid(strLigneReleve, 78, 5))
                                NewRowDetailFichierReleveLcr("DOS_CG") = Trim(Mid(strLigneReleve, 83, 5))
                                NewRowDetailFichierReleveLcr("DOS_COMPTE") = Trim(Mid(strLigneReleve, 88, 11))
                                NewRowDetailFichierReleveLcr("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneReleve, 78, 5)) & Trim(Mid(strLigneReleve, 83, 5)) & Trim(Mid(strLigneReleve, 88, 11)) & "00")
                                NewRowDetailFichierReleveLcr("NUMERO_RELEVE") = Trim(Mid(strLigneReleve, 17, 8))
                                If Trim(Mid(strLigneReleve, 229, 12)) = "" Then
                                    NewRowDetailFichierReleveLcr("MONTANT_TOTAL") = 0
                                Else
                                    NewRowDetailFichierReleveLcr("MONTANT_TOTAL") = CDbl(Mid(strLigneReleve, 229, 12)) / 100
                                End If
                                TableDetailFichierReleveLCR.Rows.Add(NewRowDetailFichierReleveLcr)
                                ' The closing count, total, settlement date and recipient are
                                ' copied onto the header at intIndexInsertionCorps. Example: three
                                ' '34' records give NB_ECRITURES_RELEVE = 3 on both the '36' row
                                ' and its header.
                                TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("NB_ECRITURES_RELEVE") = NewRowDetailFichierReleveLcr("NB_ECRITURES_RELEVE")
                                TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("MONTANT_TOTAL") = NewRowDetailFichierReleveLcr("MONTANT_TOTAL")
                                TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DATE_REGLEMENT") = NewRowDetailFichierReleveLcr("DATE_REGLEMENT")
                                TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DESTINATAIRE") = Trim(Mid(strLigneReleve, 99, 24))

                                ' Cas où en-tete de d'un releve supplémentaire
                                intIdReleveLcr += 1
                                ' Another statement may follow a '36' without a new '31', so a
                                ' provisional header is opened at once. It takes the next id and
                                ' copies the account, naming and report data of the header just
                                ' closed, and its entry count restarts at 0.
                                intNbEcritures = 0
                                NewRowDetailFichierReleveLcr = Nothing
                                NewRowDetailFichierReleveLcr = TableDetailFichierReleveLCR.NewRow
                                NewRowDetailFichierReleveLcr("CODE_ENREGISTREMENT") = "31"
                                NewRowDetailFichierReleveLcr("ID_RELEVE") = intIdReleveLcr
                                NewRowDetailFichierReleveLcr("DESTINATAIRE") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DESTINATAIRE")
                                NewRowDetailFichierReleveLcr("DOS_CB") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_CB")
                                NewRowDetailFichierReleveLcr("DOS_CG") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_CG")
                                NewRowDetailFichierReleveLcr("DOS_COMPTE") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_COMPTE")
                                NewRowDetailFichierReleveLcr("DOS_CLERIB") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_CLERIB")
                                NewRowDetailFichierReleveLcr("NOM_FICHIER") = objInfosFichierDPS.Name
                                NewRowDetailFichierReleveLcr("DATE_RECEPTION") = objInfosFichierDPS.CreationTime.ToString()
                                NewRowDetailFichierReleveLcr("RAPPORT_CONFORMITE") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("RAPPORT_CONFORMITE")
                                NewRowDetailFichierReleveLcr("DOS_INTITULE") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_INTITULE")
                                NewRowDetailFichierReleveLcr("SOC_NOM") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("SOC_NOM")
                                NewRowDetailFichierReleveLcr("DOS_BANQUE") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_BANQUE")
                                NewRowDetailFichierReleveLcr("DOS_AGENCE") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_AGENCE")
                                NewRowDetailFichierReleveLcr("REL_DEVISE") = "EUR"
                                TableDetailFichierReleveLCR.Rows.Add(NewRowDetailFichierReleveLcr)
                                ' Flags the provisional header so that a '39' arriving next can
                                ' remove it. intIndexInsertionCorps now points at it, so any later
                                ' '34' and '36' records attach to this new statement.
                                blnIsReleveCorrect = True
                                intIndexInsertionCorps = TableDetailFichierReleveLCR.Rows.Count - 1
                            End If
                        Case "39"
                            ' After '39' only a '31' may follow, and the numbering restarts at
                            ' 000001.
                            strEnregistrementEnAttente = "31"
                            intEnregistrementDansLeReleveCourant = 0
                            If blnRenseignerTable Then

                                ' A '39' is only accepted after a '31' or a '36', since after a
                                ' '34' only '34/36' is allowed. When rows are built, the last row
                                ' is therefore a '31' header in both cases.
                                If TableDetailFichierReleveLCR.Rows.Count > 0 AndAlso _
                                    TableDetailFichierReleveLCR.Rows((TableDetailFichierReleveLCR.Rows.Count) - 1)("CODE_ENREGISTREMENT").ToString = "31" Then
                                    ' After a '36', the header is the unused provisional one: it
                                    ' is deleted and its id given back. Example: 31, 34, 36, 39
                                    ' raises the id to 2 at the '36' and brings it back to 1 here,
                                    ' leaving one statement.
                                    If blnIsReleveCorrect Then
                                        blnIsReleveCorrect = False
                                        intIdReleveLcr -= 1
                                        TableDetailFichierReleveLCR.Rows((TableDetailFichierReleveLCR.Rows.Count) - 1).Delete()
                                    Else
                                        ' A '31' followed directly by '39' has no closing record,
                                        ' so a '36' row with zero amount and total is added, using
                                        ' intNbEcritures as its count (0 in this sequence). The
                                        ' header receives the same values, so both rows can then
                                        ' be removed as empty extracts.
                                        If blnRenseignerTable Then
                                            NewRowDetailFichierReleveLcr = Nothing
                                            NewRowDetailFichierReleveLcr = TableDetailFichierReleveLCR.NewRow
                                            NewRowDetailFichierReleveLcr("NOM_FICHIER") = objInfosFichierDPS.Name
                                            NewRowDetailFichierReleveLcr("CODE_ENREGISTREMENT") = "36"
                                            NewRowDetailFichierReleveLcr("ID_RELEVE") = intIdReleveLcr
                                            NewRowDetailFichierReleveLcr("ECR_MONTANT") = 0
                                            NewRowDetailFichierReleveLcr("NB_ECRITURES_RELEVE") = intNbEcritures
                                            NewRowDetailFichierReleveLcr("MONTANT_TOTAL") = 0
                                            NewRowDetailFichierReleveLcr("REL_DEVISE") = "EUR"
                                            NewRowDetailFichierReleveLcr("DOS_CB") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_CB")
                                            NewRowDetailFichierReleveLcr("DOS_CG") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_CG")
                                            NewRowDetailFichierReleveLcr("DOS_COMPTE") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_COMPTE")
                                            NewRowDetailFichierReleveLcr("DOS_CLERIB") = TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("DOS_CLERIB")
                                            NewRowDetailFichierReleveLcr("NUMERO_RELEVE") = ""
                                            TableDetailFichierReleveLCR.Rows.Add(NewRowDetailFichierReleveLcr)
                                            TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("NB_ECRITURES_RELEVE") = NewRowDetailFichierReleveLcr("NB_ECRITURES_RELEVE")
                                            TableDetailFichierReleveLCR.Rows(intIndexInsertionCorps)("MONTANT_TOTAL") = NewRowDetailFichierReleveLcr("MONTANT_TOTAL")
                                            intNbEcritures = 0
                                        End If
                                    End If
                                End If
                            End If

                    End Select
                    ' Fin du switch            
                Loop

                ' Reached after normal end or after an invalid record, but not after an exception.
                ' The two per-file helpers receive the statement count and the file's total of
                ' '34' entries.
                ReleveRenseignerNbRelevesParFichierReleveLCR(objInfosFichierDPS.Name, intIdReleveLcr)
                ReleveRenseignerNbEcrituresParFichierRELEVELCR(objInfosFichierDPS.Name, intNbEcrituresComptabilisables)
            Catch genExcept As System.Exception
                ' An exception, such as a non-numeric amount, replaces the report with the line
                ' reached. That report goes to ReleveErreurFichierRemiseReleveLCR with the current
                ' statement id and bank code.
                strRapportConformite = "Erreur dans le fichier à la ligne " & intNumLigneDansFichier & "."
                ReleveErreurFichierRemiseReleveLCR(strRapportConformite, intNumLigneDansFichier, intIdReleveLcr, strBqe, objInfosFichierDPS)
            End Try

            StreamFichierDPS.Close()


            ' Si le nombre d'opérations dans le fichier est nul
            ' on efface la ligne du fichier le rapport ayant été établi
            If General.gblnEditionExtraitsVides = False AndAlso intNbEcrituresComptabilisables = 0 _
               AndAlso strRapportConformite = "" Then
                ' Its rows are dropped, then the file is copied to a sibling named by replacing
                ' its last three characters with "BAK" (e.g. "D:\in\f.lcr" → "D:\in\f.BAK",
                ' overwriting an existing copy) before the original is deleted.
                ReleveSupprimerEnregistrementLiesAuFichierReleveLCR(objInfosFichierDPS.Name)
                ' On supprime le fichier
                objInfosFichierDPS.CopyTo(Left(objInfosFichierDPS.FullName, objInfosFichierDPS.FullName.Length - 3) & "BAK", True)
                objInfosFichierDPS.Delete()
            ElseIf General.gblnEditionExtraitsVides = False AndAlso strRapportConformite = "" Then
                ' With entries present and no error, statements holding 0 entries are purged from
                ' the whole table, not only from this file.
                ReleveSupprimerExtraitsVidesReleveLCR()
            End If
        Else
            ' Same last-backslash extraction as for accounting files: the missing file's rows are
            ' removed and "Fichier inexistant." is returned.
            Dim intIndex As Integer
            intIndex = 1
            Do While InStr(intIndex, strFichierReleveLCR, "\", CompareMethod.Text) <> 0
                intIndex = InStr(intIndex, strFichierReleveLCR, "\", CompareMethod.Text) + 1
            Loop
            strRapportConformite = "Fichier inexistant."
            ReleveSupprimerEnregistrementLiesAuFichierReleveLCR(strFichierReleveLCR.Substring(intIndex - 1))

        End If



        ' Empty only when every record read passed validation and no exception occurred; otherwise
        ' it holds the last report built.
        Return strRapportConformite

    End Function

    ''' <summary>
    ''' Validates one record and returns "" when accepted, or the first error as "code : message".
    ''' Checks run in order: length of exactly 240, '31' when only '31' is expected, a type among
    ''' 31/34/36/39, a type among those expected now, then the sequence number.
    ''' </summary>
    Private Function RelevesControlerEnregistrementsFichiersReleveLCR(ByVal strLigneReleve As String, ByVal strEnregistrementAttendu As String, _
                                                                    ByVal intNumAttendu As Integer) As String

#Region "Déclaration des variables"
        Dim strCheckReleve As String
        Dim strEnregistrementAutorise As String
        Dim intLongueurStandard As Integer
        Dim strCodeOperationCourante As String
        Dim strCodeEnregistrementCourant As String
#End Region
        strCheckReleve = ""
        strEnregistrementAutorise = ""
        intLongueurStandard = 240
        strCodeOperationCourante = ""
        strCodeEnregistrementCourant = ""
        ' Vérification par rapport à la longueur standard
        If Len(strLigneReleve) <> intLongueurStandard Then
            ' Length fails first, before the type is looked at; for example a 239-character line
            ' always returns 50102.
            strCheckReleve = "50102 : Longueur des enregistrements <> " & intLongueurStandard & "."
            Return strCheckReleve
        End If
        strCodeEnregistrementCourant = Trim(Microsoft.VisualBasic.Left(strLigneReleve, 2))
        ' si il s'agit d'un effet
        If strCodeEnregistrementCourant = "34" Or strCodeEnregistrementCourant = "36" Then
            strCodeOperationCourante = Trim(Mid(strLigneReleve, 9, 2))
        End If
        ' Vérifie l'alternace des enregistrements correspondants 31/39
        If strEnregistrementAttendu = "31" And InStr(strEnregistrementAttendu, Microsoft.VisualBasic.Left(strLigneReleve, 2)) = 0 Then
            strCheckReleve = "50201 : Alternance des enregistrements 31 et 39 incorrecte."
            Return strCheckReleve
        End If
        ' Vérifie si le type d'enregistrement est reconnu
        strEnregistrementAutorise = "31/34/36/39"
        ' InStr tests whether the two-character type occurs in the slash-separated list: "36" in
        ' "34/36" returns 4 and passes, while "39" in "34/36" returns 0 and fails.
        If InStr(strEnregistrementAutorise, Microsoft.VisualBasic.Left(strLigneReleve, 2)) = 0 Then
            strCheckReleve = "50202 : Alternance des enregistrements 31 et 39 incorrecte."
            Return strCheckReleve
        End If
        If InStr(strEnregistrementAttendu, Microsoft.VisualBasic.Left(strLigneReleve, 2)) = 0 Then
            strCheckReleve = "50202 : Alternance des enregistrements 31 et 39 incorrecte."
            Return strCheckReleve
        End If


        ' Vérifie la conformité du numéro d'enregistrement : doit être égal à l'ordre d'enreg
        If Trim(Mid(strLigneReleve, 3, 6)) <> TurboDLL.General.ComblerString(intNumAttendu.ToString, True, "0", 6) Then
            strCheckReleve = "50203 : Mauvaise numérotation."
            Return strCheckReleve
        End If

        ' Vérifie que le type d'opération est cohérent
        If (Left(strLigneReleve, 2) = "34" Or Left(strLigneReleve, 2) = "36") And InStr(strCodeOperationCourante, Trim(Mid(strLigneReleve, 9, 2))) = 0 Then
            strCheckReleve = "50302 : Mauvais code opération."
            Return strCheckReleve
        End If
        Return strCheckReleve
    End Function

#End Region
#End Region
End Module
