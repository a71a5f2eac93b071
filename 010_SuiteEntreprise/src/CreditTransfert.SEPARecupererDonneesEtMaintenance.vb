' Converts values read from DataRow objects into fragments ready to paste into SQL text: quoted
' uppercase literals, the bare word NULL, or numbers using a dot as the decimal separator. The
' same conversion can also merge up to four columns into one literal. A bank row is looked up by
' bank code plus branch code, and an IBAN is built from a RIB through GeneralControlerIban. A
' maintenance routine cleans the beneficiary reference table and reports to a StringBuilder.
' Errors are caught and added to lstMessages and, in most methods, to strCompteRendu, so callers
' read those lists instead of getting exceptions.
Imports ADODB

Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Imports System.Data.SqlClient
Imports TurboDLL.ModuleBDD

Partial Module CreditTransfert

    ''' <summary>
    ''' Récupère le contenu d'une donnée, et gère les valeurs null
    ''' </summary>
    Private Function SEPARecupererDonneesLigne(ByVal LigneTemps As DataRow, ByVal strItem As String)

        ' The result is SQL text. A string column gives a quoted literal, an empty value gives
        ' NULL, and a number gives its digits, so the caller can concatenate it straight into an
        ' INSERT or UPDATE.
        Dim strValeur As String = "NULL"

        Try
            ' The branch is chosen by the runtime type of the stored value. A database null has
            ' type System.DBNull, so it reaches the final Else branch and comes back as NULL, even
            ' for numeric or date columns.
            If LigneTemps(strItem).GetType.FullName = "System.Boolean" Then
                strValeur = LigneTemps.Item(strItem)
            ElseIf LigneTemps(strItem).GetType.FullName = "System.String" Then
                ' An empty string is treated the same as a database null, so blank text is stored
                ' as NULL rather than as an empty literal.
                If LigneTemps.Item(strItem) Is DBNull.Value OrElse LigneTemps(strItem).ToString = "" Then
                    strValeur = "NULL"
                Else
                    ' Apostrophes become spaces instead of being escaped, and the text is
                    ' uppercased before quoting. For example, "l'ami" gives 'L AMI'.
                    strValeur = "'" & LigneTemps.Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            ElseIf LigneTemps(strItem).GetType.FullName = "System.DateTime" Then
                If LigneTemps.Item(strItem) Is DBNull.Value Then
                    strValeur = "NULL"
                Else
                    ' The value goes through its string form back to a date, and FormaterDate
                    ' decides the final text. It is not wrapped in quotes here.
                    strValeur = FormaterDate(CDate(LigneTemps.Item(strItem).ToString), False)
                End If
            ElseIf LigneTemps(strItem).GetType.FullName = "System.Integer" Or LigneTemps(strItem).GetType.FullName = "System.Int32" _
            Or LigneTemps(strItem).GetType.FullName = "System.Int64" Or LigneTemps(strItem).GetType.FullName = "System.Decimal" _
            Or LigneTemps(strItem).GetType.FullName = "System.Short" Or LigneTemps(strItem).GetType.FullName = "System.Int16" _
            Or LigneTemps(strItem).GetType.FullName = "System.Single" Then
                If LigneTemps.Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    ' The number is turned into text and the local decimal separator held in
                    ' gstrSymboleSepDecimales is replaced by a dot. With "," as the separator,
                    ' 12,5 becomes 12.5. This path returns directly, so it skips the final Trim.
                    Return Replace(LigneTemps.Item(strItem), gstrSymboleSepDecimales, ".")
                End If
            ElseIf LigneTemps(strItem).GetType.FullName = "System.Double" Then
                If LigneTemps.Item(strItem) Is DBNull.Value Then
                    Return ""
                Else
                    ' Double values take the same separator swap as the other numeric types.
                    Return Replace(LigneTemps.Item(strItem), gstrSymboleSepDecimales, ".")
                End If
            Else
                If LigneTemps.Item(strItem) Is DBNull.Value Then
                    strValeur = "NULL"
                Else
                    strValeur = "'" & LigneTemps.Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as a column name missing from the row, yields NULL so that
            ' building the query can continue. The message names the column for the report.
            strValeur = "NULL"
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message)
            strCompteRendu = strCompteRendu & vbLf & "Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message
        End Try

        ' Trim only touches the outside of the result, so spaces inside a quoted literal are kept.
        Return strValeur.Trim

    End Function

    ''' <summary>
    ''' Merges up to four columns of row intLigne into one quoted literal, in argument order, with
    ''' one space between the parts. Empty or null parts are skipped. For example, "Jean", null and
    ''' "d'Arc" give 'JEAN D ARC'. If every part is empty, the result is NULL. Leaving strItem3 or
    ''' strItem4 blank means that column is not read at all.
    ''' </summary>
    Private Function SEPARecupererDonneesConcat(ByVal objTableTemp As DataTable, ByVal intLigne As Integer, _
                                                ByVal strItem1 As String, ByVal strItem2 As String, _
                                                Optional ByVal strItem3 As String = "", Optional ByVal strItem4 As String = "") As String

        Dim strValeur As String = ""
        Dim strValTemp1 As String = ""
        Dim strValTemp2 As String = ""
        Dim strValTemp3 As String = ""
        Dim strValTemp4 As String = ""

        Try
            'Recherche du contenu des chaines de 1
            If objTableTemp.Rows(intLigne).Item(strItem1) Is DBNull.Value OrElse objTableTemp.Rows(intLigne).Item(strItem1).ToString = "" Then
            Else
                ' Each non-empty part gets the same cleaning as SEPARecupererDonneesLigne:
                ' apostrophes become spaces and the text is uppercased.
                strValTemp1 = objTableTemp.Rows(intLigne).Item(strItem1).ToString.Replace("'", " ").ToUpper
            End If

            'Recherche du contenu des chaines de 2
            If objTableTemp.Rows(intLigne).Item(strItem2) Is DBNull.Value OrElse objTableTemp.Rows(intLigne).Item(strItem2).ToString = "" Then
            Else
                strValTemp2 = objTableTemp.Rows(intLigne).Item(strItem2).ToString.Replace("'", " ").ToUpper
            End If

            'Recherche du contenu des chaines de 3
            If Not strItem3 = "" Then
                If objTableTemp.Rows(intLigne).Item(strItem3) Is DBNull.Value OrElse objTableTemp.Rows(intLigne).Item(strItem3).ToString = "" Then
                Else
                    strValTemp3 = objTableTemp.Rows(intLigne).Item(strItem3).ToString.Replace("'", " ").ToUpper
                End If
            End If

            'Recherche du contenu des chaines de 4
            If Not strItem4 = "" Then
                If objTableTemp.Rows(intLigne).Item(strItem4) Is DBNull.Value OrElse objTableTemp.Rows(intLigne).Item(strItem4).ToString = "" Then
                Else
                    strValTemp4 = objTableTemp.Rows(intLigne).Item(strItem4).ToString.Replace("'", " ").ToUpper
                End If
            End If

            ' Each part is followed by a space. The trailing space is removed by the Trim further
            ' down.
            If strValTemp1 <> "" Then
                strValeur = strValTemp1 & " "
            End If

            If strValTemp2 <> "" Then
                strValeur = strValeur & strValTemp2 & " "
            End If

            If strValTemp3 <> "" Then
                strValeur = strValeur & strValTemp3 & " "
            End If

            If strValTemp4 <> "" Then
                strValeur = strValeur & strValTemp4 & " "
            End If

            ' After Trim, parts made only of spaces disappear. If nothing remains, the result
            ' falls into the NULL case below.
            strValeur = strValeur.Trim

            If strValeur = "" Then
                strValeur = "NULL"
            Else
                strValeur = "'" & strValeur & "'"
            End If

        Catch ex As Exception
            ' A bad row index or column name gives NULL. The message always names strItem1,
            ' whichever column failed, and this overload writes only to lstMessages, not to
            ' strCompteRendu.
            strValeur = "NULL"
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem1 & ") : " & ex.Message)
        End Try

        Return strValeur

    End Function

    ''' <summary>
    ''' Same merge as the overload above but reads from a DataRow the caller already holds. On error
    ''' it also appends the message to strCompteRendu.
    ''' </summary>
    Private Function SEPARecupererDonneesConcat(ByVal LigneTemp As DataRow, ByVal strItem1 As String, ByVal strItem2 As String, Optional ByVal strItem3 As String = "", Optional ByVal strItem4 As String = "") As String

        Dim strValeur As String = ""
        Dim strValTemp1 As String = ""
        Dim strValTemp2 As String = ""
        Dim strValTemp3 As String = ""
        Dim strValTemp4 As String = ""

        Try
            'Recherche du contenu des chaines de 1
            If LigneTemp.Item(strItem1) Is DBNull.Value OrElse LigneTemp.Item(strItem1).ToString = "" Then
            Else
                strValTemp1 = LigneTemp.Item(strItem1).ToString.Replace("'", " ").ToUpper
            End If

            'Recherche du contenu des chaines de 2
            If LigneTemp.Item(strItem2) Is DBNull.Value OrElse LigneTemp.Item(strItem2).ToString = "" Then
            Else
                strValTemp2 = LigneTemp.Item(strItem2).ToString.Replace("'", " ").ToUpper
            End If

            'Recherche du contenu des chaines de 3
            If Not strItem3 = "" Then
                If LigneTemp.Item(strItem3) Is DBNull.Value OrElse LigneTemp.Item(strItem3).ToString = "" Then
                Else
                    strValTemp3 = LigneTemp.Item(strItem3).ToString.Replace("'", " ").ToUpper
                End If
            End If

            'Recherche du contenu des chaines de 4
            If Not strItem4 = "" Then
                If LigneTemp.Item(strItem4) Is DBNull.Value OrElse LigneTemp.Item(strItem4).ToString = "" Then
                Else
                    strValTemp4 = LigneTemp.Item(strItem4).ToString.Replace("'", " ").ToUpper
                End If
            End If

            If strValTemp1 <> "" Then
                strValeur = strValTemp1 & " "
            End If

            If strValTemp2 <> "" Then
                strValeur = strValeur & strValTemp2 & " "
            End If

            If strValTemp3 <> "" Then
                strValeur = strValeur & strValTemp3 & " "
            End If

            If strValTemp4 <> "" Then
                strValeur = strValeur & strValTemp4 & " "
            End If

            strValeur = strValeur.Trim

            If strValeur = "" Then
                strValeur = "NULL"
            Else
                strValeur = "'" & strValeur & "'"
            End If

        Catch ex As Exception
            strValeur = "NULL"
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem1 & ") : " & ex.Message)
            strCompteRendu = strCompteRendu & vbLf & "Erreur lors de la récupération des données dans la base (champ: " & strItem1 & ") : " & ex.Message
        End Try

        Return strValeur

    End Function

    ''' <summary>
    ''' Retourne le Bic associé au Code Banque et Code Guichet, avec le contenu de la table BANQUE dans SWIFT_BicPlusIban
    ''' </summary>
    Private Function SEPARecupererBIC(ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByRef FormAttenteConversion As FormAttenteUtilisateur) As Object
        ' The return type is Object: a DataRow when a bank is found, or an empty string otherwise,
        ' so callers must test which one they got.
        Dim objTableRetour As DataTable
        Dim strRequete As String = ""

        ' Each country code, and the bank code joined to the branch code, passes through Crypter
        ' before comparison, so the stored columns are matched in that same form. Quotes in the
        ' lookup key are doubled for the SQL literal.
        strRequete = " SELECT BANQUE.ID AS ID, " & _
                                            " BANQUE.IbanBicCode AS IbanBicCode, " & _
                                            " BANQUE.IbanCountryCode AS IbanCountryCode, " & _
                                            " BANQUE.UniqueIbanNationalId AS UniqueIbanNationalId, " & _
                                            " BANQUE.ParentBankCode AS ParentBankCode, " & _
                                            " BANQUE.InstitutionName AS InstitutionName,  " & _
                                            " BANQUE.UniqueBicCode AS UniqueBicCode " & _
                                            " FROM BANQUE " & _
                                            " WHERE (BANQUE.IbanCountryCode = '" & Crypter("FR") & "' OR BANQUE.IbanCountryCode = '" & Crypter("GP") & "' OR BANQUE.IbanCountryCode = '" & Crypter("MC") & "' OR " & _
                                            "BANQUE.IbanCountryCode = '" & Crypter("MQ") & "' OR BANQUE.IbanCountryCode = '" & Crypter("RE") & "' OR BANQUE.IbanCountryCode = '" & Crypter("GF") & "' OR " & _
                                            "BANQUE.IbanCountryCode = '" & Crypter("YT") & "' OR BANQUE.IbanCountryCode = '" & Crypter("BL") & "' OR BANQUE.IbanCountryCode = '" & Crypter("MF") & "' OR " & _
                                            "BANQUE.IbanCountryCode = '" & Crypter("PM") & "') AND BANQUE.UniqueIbanNationalId = '" & Crypter(strCodeBanque & strCodeGuichet).Replace("'", "''") & "' ; "

        objTableRetour = New DataTable
        objTableRetour = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, True, Nothing, -1, Nothing, Nothing)

        ' When several banks match, only the first row returned is used.
        If Not objTableRetour Is Nothing AndAlso objTableRetour.Rows.Count <> 0 Then
            Return objTableRetour.Rows(0)
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Convertir un RIB en IBAN avec le code Pays
    ''' </summary>
    Public Function SEPAConvertirRIB(ByVal strRIB As String, Optional ByVal strCodePays As String = "FR") As String

        ' Builds the IBAN with "00" as the placeholder for the check digits, asks
        ' GeneralControlerIban for the control value, and puts it between the country code and the
        ' RIB.
        Dim strControl As String = GeneralControlerIban(strCodePays & "00" & strRIB)

        Return strCodePays & strControl & strRIB

    End Function

#Region "Maintenance"

    ''' <summary>
    ''' Procédure de Maintenance du Module de Credit Transfert SEPA
    ''' </summary>
    Public Sub MaintenanceVirementSepa(ByVal lstRapport As System.Text.StringBuilder)

        ' Every report line starts with the current date and time.
        lstRapport.AppendLine(Now.ToString & " - Maintenance des bases du Module de Virement SEPA")

        ''----------------------------Maintenance des Répétitifs --------------------------------

        'Toutes les données dans REPERE_BENEFICIAIRE doivent être dans DOMICILIATION_BENEFICIAIRE
        'Supprimer les Beneficiaires repères qui ne sont pas dans Domiciliation Beneficiaire
        Dim objTableRep As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT BENEF_REPERE FROM REPERE_BENEFICIAIRE", ListeModule.ModuleSEPACreditTransfert.BDD)

        ' The list of distinct BENEF_REPERE values is read before this delete, so references that
        ' existed only on deleted rows can be spotted afterwards. The delete removes rows whose
        ' DOB_CODE no longer exists in DOMICILIATION_BENEFICIAIRE, and intNb is the number of rows
        ' affected.
        Dim intNb As Integer = BaseDeDonnees.ExecuterRequete("DELETE FROM REPERE_BENEFICIAIRE WHERE DOB_CODE NOT IN (SELECT DOB_CODE FROM DOMICILIATION_BENEFICIAIRE)", ListeModule.ModuleSEPACreditTransfert.BDD)
        If intNb > 0 Then
            ' Pluriel(intNb) is appended to the words to build their plural form from the count.
            lstRapport.AppendLine(Now.ToString & " - Suppression de " & intNb & " donnée" & Pluriel(intNb) & " périmée" & Pluriel(intNb))
        Else
            lstRapport.AppendLine(Now.ToString & " - Aucune suppression de données")
        End If

        ' The view is sorted on BENEF_REPERE because DataView.Find searches on the sort key.
        ' Without this sort, Find could not look up the reference values.
        Dim objTableActuel As DataView = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT BENEF_REPERE FROM REPERE_BENEFICIAIRE", ListeModule.ModuleSEPACreditTransfert.BDD), "", "BENEF_REPERE", DataViewRowState.CurrentRows)
        Dim lstInsert As New List(Of String)
        For Each LigneDonnees As DataRow In objTableRep.Rows
            ' A result of -1 means the delete removed every row carrying this reference.
            If objTableActuel.Find(LigneDonnees("BENEF_REPERE")) = -1 Then
                ' Puts back a placeholder row so the reference itself is kept. It uses -100 for
                ' ID_BENEF and DOB_CODE, amount 0, currency EUR and a NULL BENEF_RI, with
                ' apostrophes doubled for SQL.
                lstInsert.Add("INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_RI ) VALUES ( " & _
                              -100 & ", " & _
                              -100 & ", " & _
                              "'" & TransformeCStr(LigneDonnees("BENEF_REPERE")).Replace("'", "''") & "', " & _
                              "'" & 0 & "', " & _
                              "'EUR', NULL );")
            End If
        Next

        ' All the placeholder inserts are sent in one transaction call. The list is empty when
        ' nothing was lost.
        BaseDeDonnees.ExecuterTransaction(lstInsert, ListeModule.ModuleSEPACreditTransfert.BDD)

    End Sub

#End Region


#Region "Remise de Virement SEPA CSV"

    ''' <summary>
    ''' Groups a remittance header with its list of transfers. Equals compares only ID_REMISE, so
    ''' searches such as List.Contains treat two instances with the same ID as the same remittance,
    ''' whatever their transfers.
    ''' </summary>
    Private Class CLSRemiseCT

        Implements IEquatable(Of CLSRemiseCT)

        Public ID_REMISE As Integer
        Public remiseVirement As New RemiseCT
        Public listeVirements As New List(Of TurboDLL.ModuleBDD.CreditTransfert)

        Public Overloads Function Equals(ByVal other As CLSRemiseCT) As Boolean Implements IEquatable(Of CLSRemiseCT).Equals
            If ID_REMISE = other.ID_REMISE Then Return True
            Return False
        End Function

    End Class

#End Region

End Module
