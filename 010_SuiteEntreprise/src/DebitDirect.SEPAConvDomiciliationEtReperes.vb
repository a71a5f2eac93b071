' Converts legacy direct-debit accounts and their repères into SEPA records by building SQL INSERT
' text and passing it to BaseDeDonnees.AddRequeteTransaction. SEPAConvDomiciliation gets the bank
' ID from SEPAConvBanque and reuses a domiciliation already in dvDomiciliationSDDSpec when one
' matches. Otherwise it inserts one and mirrors it as a local row, with a code taken from
' intIndiceDomiciliationCourant. SEPAConvReperes writes its intIdCompte argument to DOD_CODE, the
' column that code fills. The SEPARecupererDonneesLigne overloads turn single cells into SQL
' literal text for every value placed in these statements. Both conversion functions report
' through module-level state: lstMessages, the strCompte and strRepere reports, and the OK,
' already-present and error counters.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Compatibility
Imports TurboDLL
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports ClassImpression
Imports System.Drawing.Printing
Imports Newtonsoft.Json


Partial Module DebitDirect

#Region "Conversion vers la version SEPA de D.D."

    'CHAINE-FF-698 : recuperation des variables

    Private Function SEPAConvDomiciliation(ByVal LigneCompte As DataRowView, ByVal LigneBanque As DataRow, _
                                            ByVal intIdDEST As Integer, _
                                            ByRef dvBanqueSDD As DataView, ByRef dvDestinataireSDD As DataView, _
                                            ByRef dvDomiciliationSDDSpec As DataView, ByRef dvIbanBanque As DataView) As Integer

        Dim strSql As String
        Dim intRetour As Integer
        Dim nRowDomiciliation As DataRow
        Dim arrowFoundDomiciliation() As DataRowView
        Dim strAgence As String


        ' The result variable starts at 0 and is then reused to hold the bank ID returned by
        ' SEPAConvBanque. It serves as ID_BANQUE in the search key, the INSERT, the duplicate key
        ' and the local row.
        SEPAConvDomiciliation = 0
        ' Any exception below, including one raised inside SEPAConvBanque, is caught and turns
        ' into a return of -1.
        Try

            '   Retrouver l'ID_BANQUE associé au code banque de la domiciliation
            '   CHAINE-FF-605 : pendant la conversion DD->SEPA, il n'existe pas de ligne en base correspondant à la banque de la domiciliation
            SEPAConvDomiciliation = SEPAConvBanque(LigneBanque, dvBanqueSDD, dvIbanBanque)

            '   Vérifier si la domiciliation existe déjà
            '   CHAINE-EV-23 : ajout du critère ID_BANQUE dans le filtre
            arrowFoundDomiciliation = dvDomiciliationSDDSpec.FindRows(New Object() {LigneCompte("DOD_IBAN"), _
                            intIdDEST, _
                            SEPAConvDomiciliation})

            '   Si la domiciliation existe déjà, noter son existance dans un compte rendu et passer à l'enregistrement suivant
            If (arrowFoundDomiciliation.Length <> 0) Then
                ' A match on IBAN, destination and bank means no insert is needed. FindRows needs
                ' the view's Sort to list those three columns in that order.
                intComptesDejaPresent = intComptesDejaPresent + 1
                ' Returns the first column of the first matching row. Rows added at the end of
                ' this function are found here too, so an account met again gets the code it
                ' received first.
                Return (CInt(arrowFoundDomiciliation(0).Item(0)))
            End If

            '   Si la domiciliation n'existe pas, créer la domiciliation (compte) correspondante
            strAgence = SEPARecupererDonneesLigne(LigneCompte, "DOD_AGENCE").ToString()
            '   Lui affecter l'ID du destinataire
            strSql = "INSERT INTO DOMICILIATION_DESTINATAIRE " & _
                    "( ID_DEST, ID_BANQUE, DOD_IBAN, DOD_AGENCE ) " & _
                    "VALUES ( " & intIdDEST & ", " & SEPAConvDomiciliation & ", " & _
                    SEPARecupererDonneesLigne(LigneCompte, "DOD_IBAN").ToString & ", " & _
                    If(strAgence = "NULL", "' '", strAgence) & ");"

            '****************************************************************************************************************************************
            '****************************************************************************************************************************************
            'CHAINE-FF-550 : verification de l'absence d'association multiple de domiciliation pour un desinataire de compte de prelevement
            '                le reglement sepa interdit cette situation. Une association Destinataire/Compte (domiciliation) ne doit etre faite
            '                qu'une seule fois. On recherche donc dans la liste des associations deja enregistrees pendant l'import avant
            '                de valider la requete d'insert proposee

            Dim strAssociationDestinataireCompte As String = CStr(intIdDEST) & "#" & CStr(SEPAConvDomiciliation) & "#" & SEPARecupererDonneesLigne(LigneCompte, "DOD_IBAN").ToString


            '***CHAINE-FF-550 : si la requete ne porte pas sue une association déjà en base, elle est généree sinon rien n'est fait****************
            If gListeAssociationsDomiciliationDestinataire.Contains(strAssociationDestinataireCompte) = False Then

                'CHAINE-FF-430 : verification de la reussite de l'ajout
                If Not BaseDeDonnees.AddRequeteTransaction(strSql, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, "", Nothing, Nothing) Then
                    '   Si l'enregistrement n'a pas fonctionné, afficher un message dans le compte rendu et passer à l'enregistrement suivant
                    lstMessages.Add("ERREUR lors de la création de la domiciliation " & CStr(LigneCompte("DOD_IBAN").ToString))
                    ' The failure goes both to lstMessages and to the strCompte report and counts
                    ' as an error. The function returns 0 with no local row and no recorded key,
                    ' so a later call for the same account tries the insert again.
                    strCompte = strCompte & vbLf & "Erreur lors de la création de la domiciliation " & CStr(LigneCompte("DOD_IBAN").ToString)
                    intComptesErrone = intComptesErrone + 1
                    Return (0)
                End If

                ' The key is recorded once the INSERT is queued, so later rows with the same link
                ' skip the INSERT.
                gListeAssociationsDomiciliationDestinataire.Add(strAssociationDestinataireCompte)

            End If
            '****************************************************************************************************************************************
            '****************************************************************************************************************************************

            intComptesOK = intComptesOK + 1

            'Création si la domiciliation existe
            intRetour = intIndiceDomiciliationCourant
            ' intRetour keeps the value from before the increment. With the counter at 40, this
            ' call returns 40 and the next new domiciliation gets 41.
            intIndiceDomiciliationCourant += 1
            ' The row is added whether the INSERT was issued or skipped because its key, such as
            ' "12#5#'ABC'" (destination 12, bank 5, formatted IBAN), was already in
            ' gListeAssociationsDomiciliationDestinataire. In both cases intComptesOK was
            ' incremented just above.
            nRowDomiciliation = dvDomiciliationSDDSpec.Table.NewRow
            nRowDomiciliation("DOD_CODE") = intRetour
            nRowDomiciliation("ID_DEST") = intIdDEST
            nRowDomiciliation("ID_BANQUE") = SEPAConvDomiciliation
            ' The INSERT uses the quoted SQL form of the IBAN, while the local row stores the
            ' value through TransformeCStr.
            nRowDomiciliation("DOD_IBAN") = TransformeCStr(LigneCompte("DOD_IBAN"), False, True)
            ' The helper returns the agency already quoted, so removing apostrophes gives plain
            ' text: 'B12' becomes B12. A missing agency, read as "NULL" and swapped for ' ',
            ' becomes a single space, the same value the INSERT writes.
            nRowDomiciliation("DOD_AGENCE") = (If(strAgence = "NULL", "' '", strAgence)).Replace("'", "")
            dvDomiciliationSDDSpec.Table.Rows.Add(nRowDomiciliation)

            ' Besides this code, the function returns 0 after a rejected INSERT and -1 after an
            ' exception.
            Return intRetour

        Catch ex As Exception
            ' The exception message is logged, the account is added to the strCompte report and
            ' counted as an error, and -1 is returned.
            lstMessages.Add("ERREUR lors de l'ajout de la domiciliation : " & ex.Message)
            strCompte = strCompte & vbLf & "Erreur lors de la création de la domiciliation " & CStr(LigneCompte("DOD_IBAN").ToString)
            intComptesErrone = intComptesErrone + 1
            Return CInt(-1)
        End Try

    End Function

    ''' <summary>
    ''' Handles every repère of one account. Each DEST_REPERE value is looked up in
    ''' REPERE_DESTINATAIRE by destination, account code and repère. Existing ones are counted; the
    ''' others are inserted with the fixed currency 'EUR' and the mandate ID. The function returns
    ''' -1 only when a lookup gives Nothing, which also skips the remaining repères. Every other
    ''' path, including a caught exception, returns 1, so per-repère failures show only in the
    ''' counters and messages.
    ''' </summary>
    Private Function SEPAConvReperes(ByVal objReperes() As DataRowView, ByVal intIdDEST As Integer, _
                                        ByVal intIdCompte As Integer, ByVal intIDMandatGenerePP As Integer) As Integer

        Dim strSql As String
        Dim intI As Integer

        Dim strRepereCourant As String

        Try

            '****************************************************************************************
            '****************************************************************************************
            '   dans le cas des REPERES, la requete d'insert est preparee en local, mais elle n'est
            '   envoyee vers le serveur que si le repere n'est pas deja present en base
            '****************************************************************************************
            '****************************************************************************************


            intI = 0
            strSql = ""

            '   Traiter chacun des repères associé au compte courant
            For intI = 0 To objReperes.Length - 1
                ' Repère values come from the helper as SQL literals, so a text repère arrives
                ' quoted and uppercased, e.g. 'R1'. It fits straight into the WHERE clause and the
                ' VALUES list.
                strRepereCourant = CStr(SEPARecupererDonneesLigne(objReperes, intI, "DEST_REPERE"))

                '   Rechercher si le repère existe déjà
                strSql = "SELECT DEST_REPERE FROM REPERE_DESTINATAIRE " & _
                         " WHERE ID_DEST = " & intIdDEST & _
                         " AND DOD_CODE = " & intIdCompte & _
                         " AND DEST_REPERE = " & SEPARecupererDonneesLigne(objReperes, intI, "DEST_REPERE").ToString & ";"

                ' objTableTemp is declared at module level, not here, so the result of this lookup
                ' stays visible to the rest of the module.
                objTableTemp = Nothing
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

                ' A Nothing result ends the whole call at once. Inserts already passed to
                ' AddRequeteTransaction for earlier repères, and their counters, stay as they are.
                If (objTableTemp Is Nothing) Then Return CInt(-1)

                '   Si le repère existe déjà, afficher un message dans le compte rendu
                If (objTableTemp.Rows.Count <> 0) Then
                    ' A repère already in the base is only counted. No insert is built for it.
                    intReperesDejaPresent = intReperesDejaPresent + 1
                Else
                    '   Sinon, créer le repère
                    strSql = "INSERT INTO REPERE_DESTINATAIRE " & _
                            "( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, " & _
                            "DEST_RI, DEST_REF_ID, DEST_AUTO, DEST_PERIODICITE, " & _
                            "DEST_PREMIER_AVP, DEST_NB_AVP, " & _
                            "DEST_FIN_AVP, DEST_TOP_DATE, ID_MANDAT) " & _
                            "VALUES ( " & intIdDEST & ", " & intIdCompte & ", " & _
                             SEPARecupererDonneesLigne(objReperes, intI, "DEST_REPERE").ToString & _
                            ", " & If(SEPARecupererDonneesLigne(objReperes, intI, "DEST_MONTANT").ToString = "", "NULL", SEPARecupererDonneesLigne(objReperes, intI, "DEST_MONTANT").ToString) & _
                            ", 'EUR', "

                    '   Le libellé du repère peut être null
                    If (SEPARecupererDonneesLigne(objReperes, intI, "DEST_LIBELLE").ToString = "NULL") Then
                        ' DEST_LIBELLE fills the DEST_RI column. Each value appended after this
                        ' ends with ", " and must follow the column order, with ID_MANDAT closing
                        ' the statement.
                        strSql = strSql & "NULL, "
                    Else
                        strSql = strSql & CStr(SEPARecupererDonneesLigne(objReperes, intI, "DEST_LIBELLE").ToString & ", ")
                    End If

                    strSql = strSql & SEPARecupererDonneesLigne(objReperes, intI, "DEST_REF").ToString & _
                        ", " & SEPARecupererDonneesLigne(objReperes, intI, "DEST_AUTO").ToString & _
                        ", "

                    '   La périodicité peut être null
                    If SEPARecupererDonneesLigne(objReperes, intI, "DEST_PERIODICITE").ToString <> "" AndAlso _
                        Not IsNothing(SEPARecupererDonneesLigne(objReperes, intI, "DEST_PERIODICITE")) AndAlso _
                        SEPARecupererDonneesLigne(objReperes, intI, "DEST_PERIODICITE").ToString <> "NULL" Then

                        ' The helper returns "" for a null numeric column and "NULL" for null
                        ' text, so the periodicity is written only when it passes both tests;
                        ' otherwise NULL is written.
                        strSql = strSql & SEPARecupererDonneesLigne(objReperes, intI, "DEST_PERIODICITE").ToString & _
                            ", "
                    Else
                        strSql = strSql & "NULL, "
                    End If

                    '   Le premier avis peut être null
                    If SEPARecupererDonneesLigne(objReperes, intI, "DEST_PREMIER_AVP").ToString = "NULL" Then
                        ' The "NULL" test matches what the helper returns for a null date or text
                        ' column.
                        strSql = strSql & "NULL, "
                    Else
                        strSql = strSql & SEPARecupererDonneesLigne(objReperes, intI, "DEST_PREMIER_AVP").ToString & _
                            ", "
                    End If

                    '   Le nombre d'avis peut être null
                    If SEPARecupererDonneesLigne(objReperes, intI, "DEST_NB_AVP").ToString <> "" AndAlso _
                        Not IsNothing(SEPARecupererDonneesLigne(objReperes, intI, "DEST_NB_AVP")) AndAlso _
                        SEPARecupererDonneesLigne(objReperes, intI, "DEST_NB_AVP").ToString <> "NULL" Then

                        ' Same double test as the periodicity: "" stands for a null number and
                        ' "NULL" for null text.
                        strSql = strSql & SEPARecupererDonneesLigne(objReperes, intI, "DEST_NB_AVP").ToString & _
                            ", "
                    Else
                        strSql = strSql & "NULL, "
                    End If

                    '   La date de fin d'avis peut être null
                    If SEPARecupererDonneesLigne(objReperes, intI, "DEST_FIN_AVP").ToString = "NULL" Then
                        ' The end-of-notice date follows the same rule as the first notice date.
                        strSql = strSql & "NULL, "
                    Else
                        strSql = strSql & SEPARecupererDonneesLigne(objReperes, intI, "DEST_FIN_AVP").ToString & _
                            ", "
                    End If

                    '   La TOP DATE peut être nulle
                    If SEPARecupererDonneesLigne(objReperes, intI, "DEST_TOP_DATE").ToString = "NULL" Then
                        ' A non-null TOP DATE is appended as the literal the helper produced, e.g.
                        ' a formatted date.
                        strSql = strSql & "NULL, "
                    Else
                        strSql = strSql & SEPARecupererDonneesLigne(objReperes, intI, "DEST_TOP_DATE").ToString & _
                            ", "
                    End If

                    '   CHAINE-FF-645 : ajout de l'ID_MANDAT dans la requete d'insert
                    If intIDMandatGenerePP >= 0 Then
                        ' A mandate ID of 0 or more is written as is. Any negative value, such as
                        ' -1, stores NULL in ID_MANDAT.
                        strSql = strSql & intIDMandatGenerePP.ToString & ");"
                    Else
                        strSql = strSql & "NULL );"
                    End If

                    'CHAINE-FF-430
                    If Not BaseDeDonnees.AddRequeteTransaction(strSql, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, "", Nothing, Nothing) Then
                        ' A rejected insert is logged and counted, but the loop goes on with the
                        ' next repère.
                        lstMessages.Add("ERREUR lors de l'ajout du repère " & SEPARecupererDonneesLigne(objReperes, intI, "DEST_REPERE").ToString)
                        strRepere = strRepere & vbLf & "ERREUR lors de l'ajout du repère " & SEPARecupererDonneesLigne(objReperes, intI, "DEST_REPERE").ToString
                        intReperesErrone = intReperesErrone + 1
                    Else
                        ' Counts only the inserts that AddRequeteTransaction accepted.
                        intReperesOK = intReperesOK + 1
                    End If
                End If
            Next

        Catch ex As Exception
            ' An exception leaves the loop at the current repère, so the repères after it are
            ' neither checked nor counted. The report line names no repère.
            lstMessages.Add("ERREUR lors de la conversion des repères: " & ex.Message)
            strRepere = strRepere & vbLf & "ERREUR lors de l'ajout du repère "
            intReperesErrone = intReperesErrone + 1
        End Try
        ' Reached after the loop ends or after a caught exception, so the result is 1 even when
        ' some repères failed.
        SEPAConvReperes = 1
    End Function


    '   CREATION D'UNE ROUTINE DE RECUPERATION POUR LA CONVERSION SEPA
    Private Function SEPARecupererDonneesLigne(ByVal objRowTemp() As DataRowView, ByVal intLigne As Integer, ByVal strItem As String) As Object

        ' Turns cell strItem of row intLigne into the text used in SQL statements, choosing the
        ' form from the column's declared DataType. "NULL" is the default, so a caught exception
        ' also yields NULL.
        Dim strRetour As String = "NULL"

        Try
            'Traitement suivant le type de données
            If objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Boolean" Then
                ' Booleans become their CStr text, True or False, without quotes.
                strRetour = CStr(objRowTemp(intLigne).Item(strItem))
            ElseIf objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.String" Then
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    ' Text that is empty once trimmed is treated like DBNull.
                    If objRowTemp(intLigne).Item(strItem).ToString.Trim = "" Then
                        strRetour = "NULL"
                    Else
                        ' Apostrophes become spaces, so the value stays inside its quotes: " l'ile
                        ' " gives 'L ILE'.
                        strRetour = "'" & objRowTemp(intLigne).Item(strItem).ToString.Trim.Replace("'", " ").ToUpper & "'"
                    End If
                End If
            ElseIf objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.DateTime" Then
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    ' The date goes through its string form and back before FormaterDate formats
                    ' it.
                    strRetour = FormaterDate(CDate(objRowTemp(intLigne).Item(strItem).ToString), False)
                End If
            ElseIf objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Int16" Or _
                    objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Int32" Or _
                    objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Int64" Or _
                    objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Decimal" Or _
                    objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Byte" Or _
                    objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Single" Then

                ' A null number returns "" directly, not "NULL". SEPAConvReperes tests for "" to
                ' write NULL itself.
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    ' The decimal separator held in gstrSymboleSepDecimales becomes a dot: 12,5
                    ' with a comma separator gives 12.5. These early returns skip the final Trim.
                    Return Replace(CStr(objRowTemp(intLigne).Item(strItem)), gstrSymboleSepDecimales, ".")
                End If
            ElseIf objRowTemp(intLigne).Row.Table.Columns(strItem).DataType.FullName = "System.Double" Then
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    ' Double follows the same path as the other numeric types.
                    Return Replace(CStr(objRowTemp(intLigne).Item(strItem)), gstrSymboleSepDecimales, ".")
                End If
            Else
                'CHAINE-FF-553 : prise en compte des Champs vides
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    ' Any other column type is quoted and uppercased like text, but without
                    ' trimming or the blank check.
                    strRetour = "NULL"
                Else
                    strRetour = "'" & objRowTemp(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If

            End If

        Catch ex As Exception
            ' An unknown column name or a row index out of range lands here. The error is logged
            ' and the default "NULL" is returned.
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message)
        End Try

        ' Trim acts only on the outer edges; spaces inside the quotes stay.
        Return strRetour.Trim

    End Function

    Private Function SEPARecupererDonneesLigne(ByVal objRowTemp() As DataRow, ByVal intLigne As Integer, ByVal strItem As String) As Object

        ' Same conversion for an array of DataRow, reading the type from each row's table columns.
        ' The branches and results match the DataRowView overload.
        Dim strRetour As String = "NULL"

        Try
            'CHAINE-FF-665
            'Traitement suivant le type de données
            If objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Boolean" Then
                ' Booleans are again written as unquoted True or False.
                strRetour = CStr(objRowTemp(intLigne).Item(strItem))
            ElseIf objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.String" Then
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    If objRowTemp(intLigne).Item(strItem).ToString.Trim = "" Then
                        strRetour = "NULL"
                    Else
                        ' Text is trimmed, has its apostrophes turned into spaces, is uppercased
                        ' and is quoted, as in the DataRowView overload.
                        strRetour = "'" & objRowTemp(intLigne).Item(strItem).ToString.Trim.Replace("'", " ").ToUpper & "'"
                    End If
                End If
            ElseIf objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.DateTime" Then
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    strRetour = FormaterDate(CDate(objRowTemp(intLigne).Item(strItem).ToString), False)
                End If
            ElseIf objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Int16" Or _
                    objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Int32" Or _
                    objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Int64" Or _
                    objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Decimal" Or _
                    objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Byte" Or _
                    objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Single" Then

                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    ' A null number gives "" and any other number has its decimal separator turned
                    ' into a dot, as above.
                    Return Replace(CStr(objRowTemp(intLigne).Item(strItem)), gstrSymboleSepDecimales, ".")
                End If
            ElseIf objRowTemp(intLigne).Table.Columns(strItem).DataType.FullName = "System.Double" Then
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    Return Replace(CStr(objRowTemp(intLigne).Item(strItem)), gstrSymboleSepDecimales, ".")
                End If
            Else
                If objRowTemp(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    strRetour = "'" & objRowTemp(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If

            End If

        Catch ex As Exception
            ' Errors are only logged here, and the result stays "NULL".
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message)
        End Try

        Return strRetour.Trim

    End Function

    Private Function SEPARecupererDonneesLigne(ByVal objTableTemp As DataTable, ByVal intLigne As Integer, ByVal strItem As String) As Object

        ' Same conversion for row intLigne of a DataTable, with the column type read from the
        ' table itself.
        Dim strRetour As String = "NULL"

        Try
            'CHAINE-FF-665
            'Traitement suivant le type de données
            If objTableTemp.Columns(strItem).DataType.FullName = "System.Boolean" Then
                ' Boolean cells become True or False without quotes.
                strRetour = CStr(objTableTemp.Rows(intLigne).Item(strItem))
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.String" Then
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    If objTableTemp.Rows(intLigne).Item(strItem).ToString.Trim = "" Then
                        strRetour = "NULL"
                    Else
                        ' Non-blank text is trimmed, has its apostrophes replaced by spaces, is
                        ' uppercased and is quoted.
                        strRetour = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Trim.Replace("'", " ").ToUpper & "'"
                    End If
                End If
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.DateTime" Then
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    strRetour = FormaterDate(CDate(objTableTemp.Rows(intLigne).Item(strItem).ToString), False)
                End If
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.Int16" Or _
                    objTableTemp.Columns(strItem).DataType.FullName = "System.Int32" Or _
                    objTableTemp.Columns(strItem).DataType.FullName = "System.Int64" Or _
                    objTableTemp.Columns(strItem).DataType.FullName = "System.Decimal" Or _
                    objTableTemp.Columns(strItem).DataType.FullName = "System.Byte" Or _
                    objTableTemp.Columns(strItem).DataType.FullName = "System.Single" Then
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    ' Numbers use a dot as decimal separator; null ones give "".
                    Return Replace(CStr(objTableTemp.Rows(intLigne).Item(strItem)), gstrSymboleSepDecimales, ".")
                End If
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.Double" Then
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    Return Replace(CStr(objTableTemp.Rows(intLigne).Item(strItem)), gstrSymboleSepDecimales, ".")
                End If
            Else
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    strRetour = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            End If

        Catch ex As Exception
            ' On error the message is logged and "NULL" is returned.
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message)
        End Try

        Return strRetour.Trim

    End Function

    Private Function SEPARecupererDonneesLigne(ByVal LigneTemps As DataRow, ByVal strItem As String) As Object

        ' Unlike the other overloads, the branch depends on the runtime type of the stored value,
        ' not on the column's DataType. A null cell holds DBNull, whose type matches none of the
        ' typed branches. It falls to the last branch and yields "NULL", even for a numeric
        ' column.
        Dim strRetour As String = "NULL"

        Try
            'CHAINE-FF-665
            'Traitement suivant le type de données
            If LigneTemps(strItem).GetType.FullName = "System.Boolean" Then
                strRetour = CStr(LigneTemps(strItem))
            ElseIf LigneTemps(strItem).GetType.FullName = "System.String" Then
                If LigneTemps(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    ' This blank test does not trim, so a value of spaces only stays quoted, e.g.
                    ' '  '.
                    If LigneTemps(strItem).ToString = "" Then
                        strRetour = "NULL"
                    Else
                        ' The text itself is not trimmed in this overload before quoting.
                        strRetour = "'" & LigneTemps(strItem).ToString.Replace("'", " ").ToUpper & "'"
                    End If
                End If
            ElseIf LigneTemps(strItem).GetType.FullName = "System.DateTime" Then
                If LigneTemps(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    strRetour = FormaterDate(CDate(LigneTemps(strItem).ToString), False)
                End If
            ElseIf LigneTemps(strItem).GetType.FullName = "System.Int16" Or _
                    LigneTemps(strItem).GetType.FullName = "System.Int32" Or _
                    LigneTemps(strItem).GetType.FullName = "System.Int64" Or _
                    LigneTemps(strItem).GetType.FullName = "System.Decimal" Or _
                    LigneTemps(strItem).GetType.FullName = "System.Byte" Or _
                    LigneTemps(strItem).GetType.FullName = "System.Single" Then

                If LigneTemps(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    ' Decimal separators are turned into dots, as in the other overloads.
                    Return Replace(CStr(LigneTemps(strItem)), gstrSymboleSepDecimales, ".")
                End If
            ElseIf LigneTemps(strItem).GetType.FullName = "System.Double" Then
                If LigneTemps(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    Return Replace(CStr(LigneTemps(strItem)), gstrSymboleSepDecimales, ".")
                End If
            Else
                If LigneTemps(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    ' DBNull cells of every column type end up in this branch.
                    strRetour = "'" & LigneTemps(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            End If
        Catch ex As Exception
            ' Here the result is reset to "NULL" and the error is also appended to the
            ' strCompteRendu report.
            strRetour = "NULL"
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message)
            'RD-RELEVE-5 : conservation du compte-rendu
            strCompteRendu = strCompteRendu & vbLf & "Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message
        End Try

        ' Every path of this overload returns a String, even though the declared type is Object.
        Return strRetour.Trim

    End Function

#End Region

End Module
