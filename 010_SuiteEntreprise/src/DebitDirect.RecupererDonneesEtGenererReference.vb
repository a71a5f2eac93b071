' Turns database values into SQL literal text for SEPA direct debit processing, rebuilds an
' IBAN-style string from a RIB, looks up a bank row by bank and branch code, and builds mandate
' references. The value readers (SEPARecupererDonneesLigne and the two SEPARecupererDonneesConcat
' overloads) return quoted upper-case text, dot-decimal numbers or NULL, and report failures into
' the shared lstMessages list and, in two of them, the strCompteRendu text. The reference builders
' must first load the conversion settings, the last increment and the existing references into
' module-level globals, then read them. gstrReferenceMandatPersonnalisee chooses between a counter
' read from MAX(ID_MANDAT) and a reference composed from configured rules. The rules path retries
' with a higher increment while the result collides with an existing reference.
#If TARGET_DB <> "ACCESS" Then
Imports System.Data.SqlClient
#End If
Imports System.Text.RegularExpressions
Imports TurboDLL
Imports SuiteEntreprise.FormatageDonnees
Imports TurboDLL.FamillesCOM.BDD
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports System.Collections.Generic
Partial Module DebitDirect




#Region "SEPA"

    ''' <summary>
    ''' Récupérer les données dans la base en fonction du type, les événtuels caractères interdits...
    ''' </summary>
    ''' <param name="LigneTemps">LigneTemps</param>
    ''' <param name="strItem">l'item à récupérer</param>
    Private Function SEPARecupererDonneesLigne(ByVal LigneTemps As System.Data.DataRowView, ByVal strItem As String)

        ' Starts as "NULL" so that any branch that leaves it unset, and any exception, still
        ' yields a valid SQL literal; the result is trimmed before return.
        Dim strDonnee As String = "NULL"

        Try

            ' The branch is chosen from the runtime type of the cell. A DBNull cell has type
            ' System.DBNull, so it falls through to the last branch and yields NULL. A Boolean
            ' goes out unquoted as the text CStr gives, not as a quoted string.
            If LigneTemps.Item(strItem).GetType().FullName = "System.Boolean" Then

                strDonnee = CStr(LigneTemps.Item(strItem))
            ElseIf LigneTemps.Item(strItem).GetType().FullName = "System.String" Then  'String

                If LigneTemps.Item(strItem) Is System.DBNull.Value OrElse LigneTemps.Item(strItem).ToString = "" Then
                    strDonnee = "NULL"
                Else
                    ' Apostrophes become spaces rather than being doubled, so the text can be put
                    ' between single quotes without ending the literal. For example, "d'accord"
                    ' gives 'D ACCORD'.
                    strDonnee = "'" & (LigneTemps.Item(strItem).ToString.Replace("'", " ").ToUpper) & "'"
                End If

            ElseIf LigneTemps.Item(strItem).GetType().FullName = "System.DateTime" Then 'Date

                If LigneTemps.Item(strItem) Is System.DBNull.Value Then
                    strDonnee = "NULL"
                Else
                    ' The cell is turned into text and parsed back with CDate before FormaterDate
                    ' formats it. That round trip depends on the current culture's date format.
                    strDonnee = FormaterDate(CDate(LigneTemps.Item(strItem).ToString), False)
                End If


            ElseIf LigneTemps.Item(strItem).GetType().FullName = "System.Int16" Or LigneTemps.Item(strItem).GetType().FullName = "System.Int32" Or LigneTemps.Item(strItem).GetType().FullName = "System.Int64" Or LigneTemps.Item(strItem).GetType().FullName = "System.Decimal" Or LigneTemps.Item(strItem).GetType().FullName = "System.Byte" Or LigneTemps.Item(strItem).GetType().FullName = "System.Single" Then   'Entier / Long / évalué / boolean
                If LigneTemps.Item(strItem) Is System.DBNull.Value Then
                    Return ""
                Else
                    Return Replace(CStr(LigneTemps.Item(strItem)), gstrSymboleSepDecimales, ".")
                End If

            ElseIf LigneTemps.Item(strItem).GetType().FullName = "System.Double" Then 'Décimale

                If LigneTemps.Item(strItem) Is System.DBNull.Value Then
                    Return ""
                Else
                    Return Replace(CStr(LigneTemps.Item(strItem)), gstrSymboleSepDecimales, ".")
                End If

            Else
                If LigneTemps.Item(strItem) Is System.DBNull.Value Then ' Indéterminé
                    strDonnee = "NULL"
                Else
                    strDonnee = "'" & (LigneTemps.Item(strItem).ToString.Replace("'", " ").ToUpper) & "'"
                End If
            End If

        Catch ex As Exception
            ' A failure never escapes the function. The caller gets NULL, and the field name and
            ' exception text are recorded in both lstMessages and the strCompteRendu report, with
            ' a line feed before each report entry.
            strDonnee = "NULL"
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message)
            strCompteRendu += ControlChars.Lf & "Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message
        End Try

        Return strDonnee.Trim()

    End Function

    ''' <summary>
    ''' Récupérer les données dans la base en fonction du type, les événtuels caractères interdits...
    ''' Il concate plusieurs code pour le champ 'nomLeft' (RM0218)
    ''' </summary>
    ''' <param name="strItem1">The first item.</param>
    ''' <param name="strItem2">The second item.</param>
    ''' <param name="strItem3">The third item.</param>
    ''' <param name="strItem4">The fourth item.</param>
    Private Function SEPARecupererDonneesConcat(ByVal objTableTemp As DataTable, ByVal intLigne As Integer, ByVal strItem1 As String, ByVal strItem2 As String, Optional ByVal strItem3 As String = "", Optional ByVal strItem4 As String = "") As String
        ' Each part stays empty unless its column holds a non-empty, non-DBNull value, so missing
        ' columns add no extra spaces to the join below.
        Dim strDonnees As String = ""
        Dim strDonnee1 As String = ""
        Dim strDonnee2 As String = ""
        Dim strDonnee3 As String = ""
        Dim strDonnee4 As String = ""

        Try
            If objTableTemp.Rows(intLigne).Item(strItem1) IsNot System.DBNull.Value AndAlso objTableTemp.Rows(intLigne).Item(strItem1).ToString <> "" Then
                strDonnee1 = objTableTemp.Rows(intLigne).Item(strItem1).ToString().Replace("'", " ").ToUpper()
            End If
            If objTableTemp.Rows(intLigne).Item(strItem2) IsNot System.DBNull.Value AndAlso objTableTemp.Rows(intLigne).Item(strItem2).ToString <> "" Then
                strDonnee2 = objTableTemp.Rows(intLigne).Item(strItem2).ToString().Replace("'", " ").ToUpper()
            End If
            ' The third and fourth column names are optional. An empty name skips the column
            ' lookup, so only the named columns are read.
            If strItem3 <> "" AndAlso objTableTemp.Rows(intLigne).Item(strItem3) IsNot System.DBNull.Value AndAlso objTableTemp.Rows(intLigne).Item(strItem3).ToString <> "" Then
                strDonnee3 = objTableTemp.Rows(intLigne).Item(strItem3).ToString().Replace("'", " ").ToUpper()
            End If
            If strItem4 <> "" AndAlso objTableTemp.Rows(intLigne).Item(strItem4) IsNot System.DBNull.Value AndAlso objTableTemp.Rows(intLigne).Item(strItem4).ToString <> "" Then
                strDonnee4 = objTableTemp.Rows(intLigne).Item(strItem4).ToString().Replace("'", " ").ToUpper()
            End If

            ' Non-empty parts are joined in argument order, each followed by one space, and the
            ' trailing space is trimmed afterwards. For example, "abc", "" and "d'e" give 'ABC D
            ' E'. If every part is empty, the result is unquoted NULL.
            If strDonnee1 <> "" Then
                strDonnees = strDonnee1 & " "
            End If
            If strDonnee2 <> "" Then
                strDonnees = strDonnees & strDonnee2 & " "
            End If
            If strDonnee3 <> "" Then
                strDonnees = strDonnees & strDonnee3 & " "
            End If
            If strDonnee4 <> "" Then
                strDonnees = strDonnees & strDonnee4 & " "
            End If

            strDonnees = strDonnees.Trim()
            If strDonnees = "" Then
                strDonnees = "NULL"
            Else
                strDonnees = "'" & strDonnees & "'"
            End If

        Catch ex As Exception
            ' Unlike the DataRow overload, this one logs the error only in lstMessages and adds
            ' nothing to strCompteRendu. The message always names strItem1, whichever column
            ' failed.
            strDonnees = "NULL"
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem1 & ") : " & ex.Message)
        End Try

        Return strDonnees
    End Function

    ''' <summary>
    ''' Récupérer les données dans la base en fonction du type, les événtuels caractères interdits...
    ''' Il concate plusieurs code pour le champ 'nomLeft' (RM0218)
    ''' </summary>
    ''' <param name="strItem1">The first item.</param>
    ''' <param name="strItem2">The second item.</param>
    ''' <param name="strItem3">The third item.</param>
    ''' <param name="strItem4">The fourth item.</param>
    Private Function SEPARecupererDonneesConcat(ByVal LigneTemp As System.Data.DataRow, ByVal strItem1 As String, ByVal strItem2 As String, Optional ByVal strItem3 As String = "", Optional ByVal strItem4 As String = "") As String
        ' Same join rules as the DataTable overload, but it works directly on a row, so the caller
        ' has already checked the row index.
        Dim strDonnees As String = ""
        Dim strDonnee1 As String = ""
        Dim strDonnee2 As String = ""
        Dim strDonnee3 As String = ""
        Dim strDonnee4 As String = ""

        Try
            If LigneTemp.Item(strItem1) IsNot System.DBNull.Value AndAlso LigneTemp.Item(strItem1).ToString <> "" Then
                strDonnee1 = LigneTemp.Item(strItem1).ToString().Replace("'", " ").ToUpper()
            End If
            If LigneTemp.Item(strItem2) IsNot System.DBNull.Value AndAlso LigneTemp.Item(strItem2).ToString <> "" Then
                strDonnee2 = LigneTemp.Item(strItem2).ToString().Replace("'", " ").ToUpper()
            End If
            If strItem3 <> "" AndAlso LigneTemp.Item(strItem3) IsNot System.DBNull.Value AndAlso LigneTemp.Item(strItem3).ToString <> "" Then
                strDonnee3 = LigneTemp.Item(strItem3).ToString().Replace("'", " ").ToUpper()
            End If
            If strItem4 <> "" AndAlso LigneTemp.Item(strItem4) IsNot System.DBNull.Value AndAlso LigneTemp.Item(strItem4).ToString <> "" Then
                strDonnee4 = LigneTemp.Item(strItem4).ToString().Replace("'", " ").ToUpper()
            End If

            If strDonnee1 <> "" Then
                strDonnees = strDonnee1 & " "
            End If
            If strDonnee2 <> "" Then
                strDonnees = strDonnees & strDonnee2 & " "
            End If
            If strDonnee3 <> "" Then
                strDonnees = strDonnees & strDonnee3 & " "
            End If
            If strDonnee4 <> "" Then
                strDonnees = strDonnees & strDonnee4 & " "
            End If

            strDonnees = strDonnees.Trim()
            If strDonnees = "" Then
                strDonnees = "NULL"
            Else
                strDonnees = "'" & strDonnees & "'"
            End If

        Catch ex As Exception
            ' The error is logged to both lstMessages and strCompteRendu, under the first column
            ' name only.
            strDonnees = "NULL"
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem1 & ") : " & ex.Message)
            strCompteRendu += ControlChars.Lf & "Erreur lors de la récupération des données dans la base (champ: " & strItem1 & ") : " & ex.Message
        End Try

        Return strDonnees
    End Function

    ''' <summary> _
    ''' Récupère le BIC pour la banque passée en paramètre.
    ''' </summary> _
    ''' <param name="strCodeBanque"></param> _
    ''' <param name="strCodeGuichet"></param> _
    Private Function SEPARecupererBIC(ByVal strCodeBanque As String, ByVal strCodeGuichet As String) As System.Data.DataRowView
        ' The lookup key is a one-element array holding Crypter applied to bank code and branch
        ' code joined together. It is matched against the single field UniqueIbanNationalId in the
        ' in-memory SWIFT_BICPlusIBAN_Banque list. The key array and the field array must stay the
        ' same length.
        Dim strTableauIBAN() As String
        ReDim strTableauIBAN(0)
        strTableauIBAN(0) = Crypter(strCodeBanque & strCodeGuichet)
        Dim listeChampsTest() As String
        ReDim listeChampsTest(0)
        listeChampsTest(0) = "UniqueIbanNationalId"

        Return RecupererDonneesDataRowMemoire(strTableauIBAN, listeChampsTest, BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)

    End Function

    ''' <summary>
    ''' Convertir le RIB en IBAN pour les clients et fournisseurs sans IBAN
    ''' </summary>
    ''' <param name="strRIB"></param>
    ''' <returns></returns>
    Public Function SEPAConvertirRIB(ByVal strRIB As String, Optional strCodePays As String = "FR") As String
        ' The RIB is prefixed with the country code and "00" before GeneralControlerIban is
        ' called. The value that call returns is then placed between the country code and the
        ' untouched original RIB, as the key. For example, with strCodePays "FR" and RIB R, the
        ' call gets "FR00"&R and the result is "FR"&returned value&R.
        Dim strConversionRIB As String = strRIB
        'Traitement: ajout du code pays et d'une clé à zéro en début
        'RM0221
        strConversionRIB = strCodePays & "00" & strConversionRIB
        'recalcul de la clé
        'RM0223
        strConversionRIB = GeneralControlerIban(strConversionRIB)
        'On remet le pays + la clé
        'RM0224
        strConversionRIB = strCodePays & strConversionRIB & strRIB
        Return strConversionRIB
    End Function

    ''' <summary>
    ''' Contrôle le paramétrage SEPA nécessaire avant de lancer une conversion interne.
    ''' </summary>
    ''' <param name="blnIsB2B"></param>
    ''' <returns></returns>
    Public Function SDDControlerParametrageAvantConversionInterne(blnIsB2B As Boolean) As Boolean

        ' The settings must be loaded before the check, because the check reads
        ' gstrReferenceMandatPersonnalisee and gParametresGenerationRUMConversionInterne, which
        ' this call fills.
        SDDRecupererParametrageConversionInterne(blnIsB2B)
        ' Only the text "True" turns on the check. Personalised references need at least one
        ' creation rule: a missing settings object, a missing rule list or an empty rule list
        ' shows alert 89783 and returns False. Any other setting passes.
        If gstrReferenceMandatPersonnalisee = "True" Then
            If IsNothing(gParametresGenerationRUMConversionInterne) OrElse IsNothing(gParametresGenerationRUMConversionInterne.ReglesCreationCI) OrElse gParametresGenerationRUMConversionInterne.ReglesCreationCI.Count = 0 Then
                AlerteAfficherMessage(89783, "", "", "")
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Génère une référence de mandat pour la conversion interne d'un RIB en IBAN.
    ''' </summary>
    ''' <param name="blnIsB2B"></param>
    ''' <param name="blnWithPlusPlus"></param>
    ''' <param name="infosDestinataires"></param>
    Public Function SDDGenererReferenceMandat(ByVal blnIsB2B As Boolean, Optional ByVal blnWithPlusPlus As Boolean = True, _
                                              Optional ByVal infosDestinataires As CLSInformationsDestinataire = Nothing, _
                                              Optional ByVal blnIsConversionAuto As Boolean = False) As String
        'on récupère les paramètres de la conversion interne à partir de la table configparam
        SDDRecupererParametrageConversionInterne(blnIsB2B)
        'on récupère le dernier incrément utilisé
        SDDRecupererDernierIncrementAutoConversionInterne(blnIsB2B, blnIsConversionAuto)
        ' Order matters: settings, then the last increment, then the existing references. The
        ' generation below reads gstrReferenceMandatPersonnalisee,
        ' gIntIncrementMandatConversionInterne and gListeReferencesMandatExistantes. The second
        ' argument is True only for a manual (non-automatic) conversion.
        If blnIsConversionAuto Then
            SDDRecupererReferencesMandatExistantes(blnIsB2B, False)
        Else
            SDDRecupererReferencesMandatExistantes(blnIsB2B, True)
        End If

        ' Only the exact text "False" selects the numbered default. Any other value, including an
        ' empty one, uses the configured rules below. This default path does not check
        ' gListeReferencesMandatExistantes, so uniqueness rests on the counter alone.
        If gstrReferenceMandatPersonnalisee = "False" Then
            Dim strRefMandat As String

            ' mintMaxMandat is kept between calls, so MAX(ID_MANDAT) is read only while it is
            ' zero or was read from the other base (mblnMaxMandatB2B). Later calls on the same
            ' base in the same session keep counting from the cached value without querying again.
            If mintMaxMandat = Nothing Or mintMaxMandat = 0 Or mblnMaxMandatB2B <> blnIsB2B Then
                mblnMaxMandatB2B = blnIsB2B
                Dim strRequete As String
                strRequete = "SELECT MAX(ID_MANDAT) As MANDAT_MAX FROM MANDAT; "
                ' The query runs against the B2B base or the standard direct-debit base, matching
                ' blnIsB2B, so each base numbers its own mandates.
                Dim mintMaxMandatArray As DataTable = RecupererDonneesBase(strRequete, If(blnIsB2B, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
                ' An empty MANDAT table gives one row holding DBNull, not zero rows. Both cases
                ' start the counter at 0, so the first reference gets number 1.
                If mintMaxMandatArray IsNot Nothing AndAlso mintMaxMandatArray.Rows.Count > 0 AndAlso Not IsDBNull(mintMaxMandatArray.Rows(0).Item(0)) Then
                    mintMaxMandat = CInt(mintMaxMandatArray.Rows(0).Item("MANDAT_MAX").ToString)
                Else
                    mintMaxMandat = 0
                End If
            End If

            ' The counter is incremented before use, so consecutive calls in one session give
            ' consecutive numbers without another query.
            mintMaxMandat += 1

            'RM0385 - Gestion des plusplus
            Dim strPlusPlus As String = If(blnWithPlusPlus, "++", "")
            ' Builds an optional "++", then "REF ", today's date as dd-MM-yyyy and a space, then
            ' the counter passed to ComblerString with fill "0" and length 6. For example, a
            ' maximum of 41 gives a number part of 000042.
            strRefMandat = strPlusPlus & "REF " & Format(Now, "dd-MM-yyyy ") & TurboDLL.General.ComblerString(mintMaxMandat.ToString, True, "0", 6)

            'Si c'est null on sort : sauf qu'on ne peut pas avoir de '++'
            If Not IsNothing(strRefMandat) AndAlso strRefMandat.Length > 2 AndAlso strRefMandat.StartsWith("++") Then
                If Not blnIsConversionAuto Then
                    strRefMandat = strRefMandat.Substring(2)
                End If
            End If

            Return strRefMandat

        Else

            Dim strTempoRefMandat As String = String.Empty
            Dim strRefMandat As String = String.Empty
            Dim intIdRegleCreationCI As Integer = 0
            Dim strValueToTreat As String = String.Empty
            Dim blnPresenceReglePlusPlus As Boolean = False

            ' Each pass rebuilds the whole reference from the rules in their configured order. The
            ' loop repeats only when the result collides with an existing reference and an
            ' increment rule can change it.
            Do
                ' On parcourt le paramétrage reçu et on compose la chaine correspondante.
                For Each maRegleCI As TurboDLL.General.RegleCreationCI In gParametresGenerationRUMConversionInterne.ReglesCreationCI
                    intIdRegleCreationCI += 1
                    ' Each rule adds at most one piece, checked in this order: a recipient field
                    ' if SelectionDepuisDest is set, otherwise a predefined value if SelectionPred
                    ' is set, otherwise its fixed text.
                    If maRegleCI.SelectionDepuisDest <> TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Aucune Then
                        'Si l'objet carnet est vide, c'est qu'il a du etre supprimé en cours de route
                        'Il ne faut donc plus tenir compte de sa valeur, donc on ne l'ajoute pas à la chaine.
                        If Not IsNothing(infosDestinataires) Then
                            Select Case maRegleCI.SelectionDepuisDest
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Adresse
                                    ' The 1-based inclusive range DebutSelection..FinSelection
                                    ' becomes a start of Debut-1 and a count of Fin-Debut+1. For
                                    ' example, 2 and 5 give start 1 and count 4, that is
                                    ' characters 2 to 5.
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Adresse, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Cle_RIB
                                    strTempoRefMandat &= General.CutString(infosDestinataires.CleRib, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Code
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Code, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodeBanque
                                    strTempoRefMandat &= General.CutString(infosDestinataires.CodeBanque, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodeGuichet
                                    strTempoRefMandat &= General.CutString(infosDestinataires.CodeGuichet, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodePostal
                                    strTempoRefMandat &= General.CutString(infosDestinataires.CodePostal, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Complement
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Complement, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Domiciliation
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Domiciliation, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.LibelleGroupe
                                    strTempoRefMandat &= General.CutString(infosDestinataires.LibelleGroupe, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.ReferenceGroupe
                                    strTempoRefMandat &= General.CutString(infosDestinataires.ReferenceGroupe, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.IntituleGroupe
                                    strTempoRefMandat &= General.CutString(infosDestinataires.IntituleGroupe, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Mail
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Mail, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.NumeroCompte
                                    strTempoRefMandat &= General.CutString(infosDestinataires.NumeroCompte, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.RaisonSociale
                                    strTempoRefMandat &= General.CutString(infosDestinataires.RaisonSociale, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Telephone
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Telephone, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Ville
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Ville, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                                Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Identifiant
                                    strTempoRefMandat &= General.CutString(infosDestinataires.Identifiant, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            End Select
                        End If

                    ElseIf maRegleCI.SelectionPred <> TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Aucune Then
                        Select Case maRegleCI.SelectionPred
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.AnneeAA
                                strTempoRefMandat &= Now.ToString("yy")
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.AnneeAAAA
                                strTempoRefMandat &= Now.ToString("yyyy")
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.DateAAAAMMJJ
                                strTempoRefMandat &= Now.ToString("MM-dd-yyyy")
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.DateJJMMAAAA
                                strTempoRefMandat &= Now.ToString("dd-MM-yyyy")
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.NumeroDuJour
                                ' The day of the year is padded to 3 digits, and the day of the
                                ' month and the month to 2. The year is written as two or four
                                ' digits.
                                strTempoRefMandat &= General.ComblerString(Now.DayOfYear, True, "0", 3)
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.NumeroDuJourDuMois
                                strTempoRefMandat &= General.ComblerString(Now.Day, True, "0", 2)
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.NumeroMois
                                strTempoRefMandat &= General.ComblerString(Now.Month, True, "0", 2)
                            Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Increment000
                                ' Marks that the reference contains the counter, which is the only
                                ' case where a collision can be resolved by incrementing and
                                ' rebuilding.
                                blnPresenceReglePlusPlus = True
                                strTempoRefMandat &= General.ComblerString(gIntIncrementMandatConversionInterne, True, "0", 6)
                        End Select
                    Else
                        If maRegleCI.TexteFixe <> String.Empty Then
                            strTempoRefMandat &= maRegleCI.TexteFixe.ToString
                        End If
                    End If
                Next

                'Si c'est null on sort : sauf qu'on ne peut pas avoir de '++'
                If Not IsNothing(strTempoRefMandat) AndAlso strTempoRefMandat.Length > 2 AndAlso strTempoRefMandat.StartsWith("++") Then
                    If Not blnIsConversionAuto Then
                        strTempoRefMandat = strTempoRefMandat.Substring(2)
                    End If
                End If

                ' Keeps only letters, digits, hyphen, plus sign and space, then upper-cases, trims
                ' and cuts the text to 35 characters. For example, "Ab_c é+1" becomes "ABC +1".
                ' Collisions are checked on this cleaned form, not on the raw text.
                strValueToTreat = TurboDLL.General.CutString(UCase(Regex.Replace(strTempoRefMandat, "[^a-zA-Z0-9\-+ ]", "").Trim()), 35) ' RM0260 ; RM0269; RM0389

                ' On a collision with a non-empty reference and an increment rule present, the
                ' text is reset and gIntIncrementMandatConversionInterne goes up by one, and the
                ' loop tries again. Without an increment rule, or when the reference is empty, the
                ' colliding value is returned as is.
                If gListeReferencesMandatExistantes.Contains(strValueToTreat) Then

                    If strValueToTreat <> String.Empty Then

                        If blnPresenceReglePlusPlus Then
                            'on repart de zero pour le compteur strTempoRefMandat
                            strTempoRefMandat = String.Empty
                            gIntIncrementMandatConversionInterne += 1
                        Else
                            Exit Do
                        End If

                    Else
                        Exit Do
                    End If

                Else
                    Exit Do
                End If

            Loop

            ' RM0631 : si la "réfernce fixe" vaut ++, on ne doit pas enlever les ++ rajoutés automatiquement en début de "reférence fixe"
            strValueToTreat = If(blnWithPlusPlus, strValueToTreat, If(strValueToTreat.StartsWith("++"), strValueToTreat.Substring(2), strValueToTreat))

            Return strValueToTreat

        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Génère une référence fixe à ajouter à la référence.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Function SDDGenererReferenceFixe(ByVal blnIsB2B As Boolean, Optional ByVal blnWithPlusPlus As Boolean = True, _
                                              Optional ByVal infosDestinataires As CLSInformationsDestinataire = Nothing, _
                                              Optional ByVal blnIsConversionAuto As Boolean = False) As String ' RM0260 : ajout du bool blnIsConversionAuto
        'on récupère les paramètres de la conversion interne à partir de la table configparam
        SDDRecupererParametrageConversionInterne(blnIsB2B)
        ' Loads the settings and the existing references, as the mandate generator does. It does
        ' not load the last increment, because no increment is used here.
        If blnIsConversionAuto Then
            SDDRecupererReferencesMandatExistantes(blnIsB2B, False)
        Else
            SDDRecupererReferencesMandatExistantes(blnIsB2B, True)
        End If


#Region "Reference personnalisée"
        ' The default fixed reference is "++REF" or "REF". "++REF" is longer than two characters,
        ' so a manual call strips the "++" and only automatic conversion keeps it.
        If gstrReferenceMandatPersonnalisee = "False" Then
            Dim strRefMandatDefaut As String

            'RM0385 - Gestion des plusplus
            Dim strPlusPlus As String = If(blnWithPlusPlus, "++", "")
            strRefMandatDefaut = strPlusPlus & "REF"

            'RM0260 : ajout des conditions
            If Not IsNothing(strRefMandatDefaut) AndAlso strRefMandatDefaut.Length > 2 AndAlso strRefMandatDefaut.StartsWith("++") Then
                If Not blnIsConversionAuto Then
                    strRefMandatDefaut = strRefMandatDefaut.Substring(2)
                End If
            End If

            Return strRefMandatDefaut

        End If

        ' Only recipient fields and fixed-text rules feed this reference. A rule with a predefined
        ' selection (dates, counter) adds nothing here.
        Dim strTempoRefMandat As String = String.Empty
        Dim strRefMandat As String = String.Empty
        Dim intIdRegleCreationCI As Integer = 0
        Dim strValueToTreat As String = String.Empty
        Dim blnPresenceReglePlusPlus As Boolean = False

        Do
            ' On parcourt le paramétrage reçu et on compose la chaine correspondante.
            For Each maRegleCI As TurboDLL.General.RegleCreationCI In gParametresGenerationRUMConversionInterne.ReglesCreationCI

                intIdRegleCreationCI += 1
                ' The recipient fields handled here match those of the mandate generator except
                ' Identifiant, which adds nothing in this method.
                If maRegleCI.SelectionDepuisDest <> TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Aucune Then
                    'Si l'objet carnet est vide, c'est qu'il a du etre supprimé en cours de route
                    'Il ne faut donc plus tenir compte de sa valeur, donc on ne l'ajoute pas à la chaine.
                    If Not IsNothing(infosDestinataires) Then
                        Select Case maRegleCI.SelectionDepuisDest
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Adresse
                                strTempoRefMandat &= General.CutString(infosDestinataires.Adresse, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Cle_RIB
                                strTempoRefMandat &= General.CutString(infosDestinataires.CleRib, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Code
                                strTempoRefMandat &= General.CutString(infosDestinataires.Code, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodeBanque
                                strTempoRefMandat &= General.CutString(infosDestinataires.CodeBanque, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodeGuichet
                                strTempoRefMandat &= General.CutString(infosDestinataires.CodeGuichet, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodePostal
                                strTempoRefMandat &= General.CutString(infosDestinataires.CodePostal, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Complement
                                strTempoRefMandat &= General.CutString(infosDestinataires.Complement, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Domiciliation
                                strTempoRefMandat &= General.CutString(infosDestinataires.Domiciliation, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.LibelleGroupe
                                strTempoRefMandat &= General.CutString(infosDestinataires.LibelleGroupe, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.ReferenceGroupe
                                strTempoRefMandat &= General.CutString(infosDestinataires.ReferenceGroupe, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.IntituleGroupe
                                strTempoRefMandat &= General.CutString(infosDestinataires.IntituleGroupe, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Mail
                                strTempoRefMandat &= General.CutString(infosDestinataires.Mail, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.NumeroCompte
                                strTempoRefMandat &= General.CutString(infosDestinataires.NumeroCompte, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.RaisonSociale
                                strTempoRefMandat &= General.CutString(infosDestinataires.RaisonSociale, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Telephone
                                strTempoRefMandat &= General.CutString(infosDestinataires.Telephone, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                            Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Ville
                                strTempoRefMandat &= General.CutString(infosDestinataires.Ville, maRegleCI.DebutSelection - 1, maRegleCI.FinSelection - maRegleCI.DebutSelection + 1)
                        End Select
                    End If
                ElseIf maRegleCI.SelectionPred = TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Aucune Then
                    If maRegleCI.TexteFixe <> String.Empty Then
                        strTempoRefMandat &= maRegleCI.TexteFixe.ToString
                    End If
                End If
            Next

            'RM0260 : ajout des conditions
            If Not IsNothing(strTempoRefMandat) AndAlso strTempoRefMandat.Length > 2 AndAlso strTempoRefMandat.StartsWith("++") Then
                If Not blnIsConversionAuto Then
                    strTempoRefMandat = strTempoRefMandat.Substring(2)
                End If
            End If

            ' Same cleaning as for mandate references: allowed characters only, upper case,
            ' trimmed, 35 characters at most.
            strValueToTreat = TurboDLL.General.CutString(UCase(Regex.Replace(strTempoRefMandat, "[^a-zA-Z0-9\-+ ]", "").Trim()), 35) ' RM0260

            ' blnPresenceReglePlusPlus is not set anywhere in this method. So every path through
            ' this check leaves the loop after the first pass, and a colliding value is returned
            ' unchanged.
            If gListeReferencesMandatExistantes.Contains(strValueToTreat) Then

                If strValueToTreat <> String.Empty Then

                    If blnPresenceReglePlusPlus = True Then
                        'on repart de zero pour le compteur strTempoRefMandat
                        strTempoRefMandat = String.Empty
                    Else
                        Exit Do
                    End If

                Else
                    Exit Do
                End If

            Else
                Exit Do
            End If

        Loop

        ' RM0631 : si la "réfernce fixe" vaut ++, on ne doit pas enlever les ++ rajoutés automatiquement en début de "reférence fixe"
        strValueToTreat = If(blnWithPlusPlus, strValueToTreat, If(strValueToTreat.StartsWith("++"), strValueToTreat.Substring(2), strValueToTreat))

        Return strValueToTreat
#End Region

    End Function

#End Region

End Module
