' Integrates CFONB 120 statement files of the AFB folder into the RELEVE and ECRITURE tables, and
' keeps the accounts' balance-generation flag (DOS_GEN_SOLDE) that later steps read.
' RelevesGestionFichiersExtraits fills the shared DataViewCompte, which RelevesIntegrationExtrait
' searches for each "01" record, so it must run first. Each file is read as fixed-width records
' whose fields are cut by position and decoded by RelevesFormaterDates and
' RelevesControlerMontant. Every statement a file inserts is remembered so that
' ReleveSupprimerInfosReleve can remove it again when the file fails. Accounts with a new
' statement are flagged through ReleveActiverCalculSoldes, and ReleveGenerationNecessaire counts
' those flags.
Imports System.Text.RegularExpressions

Partial Public Module Releve

    ''' <summary>
    ''' Integrates the statement files (.EXT, .EXJ, .940, .942, CFONB 120) of the AFB folder
    ''' (gstrCheminAFB) into the statement base; relevesTraites is set when there was one. A file
    ''' integrated goes to the archives; False when one failed.
    ''' </summary>
    Public Function RelevesGestionFichiersExtraits(ByRef relevesTraites As Boolean, Optional ByVal FormAttenteIntegration As Object = Nothing) As Boolean
        ' blnOK stays True until any file fails, and a failing file does not stop the following
        ' ones from being processed.
        Dim blnOK As Boolean = True
        ' Becomes True as soon as one file is integrated, so it can be True even when the function
        ' returns False.
        gblnIntegrationOK = False
        Dim dtComptes As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD, True)
        If dtComptes Is Nothing Then Return False
        ' The sort order (bank, branch, account) is the key order that FindRows in
        ' RelevesIntegrationExtrait passes, and the view is shared module state that must exist
        ' before that call.
        DataViewCompte = New DataView(dtComptes, "", "DOS_CB, DOS_CG, DOS_COMPTE", DataViewRowState.CurrentRows)
        ' relevesTraites is only ever set to True here, so when no file matches, the caller's
        ' value stands.
        For Each strFichier As String In FichiersAFB(".EXT", ".EXJ", ".940", ".942")
            relevesTraites = True
            If RelevesIntegrationExtrait(strFichier) Then
                gblnIntegrationOK = True
            Else
                blnOK = False
            End If
        Next
        Return blnOK
    End Function

    ''' <summary>
    ''' Integrates one CFONB 120 statement file. Each statement of an account (an "01" old balance,
    ''' its "04" entries with their "05" complements, a "07" new balance) becomes a RELEVE row and
    ''' ECRITURE rows; a statement of an unknown account, or already integrated, is rejected; a
    ''' statement whose entries don't lead from its old balance to its new one fails the file, and
    ''' everything the file wrote is removed. The accounts integrated get their last statement
    ''' (DOS_NUM_DERN_RLV), their first one and initial balance when they had none, and are marked
    ''' for the generation of the balances. True when at least one statement was integrated and the
    ''' file archived.
    ''' </summary>
    Public Function RelevesIntegrationExtrait(ByVal strFichier As String) As Boolean
        ' The statements and entries go to the statement base, while the account updates go to the
        ' company base.
        Dim bddReleve As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleReleve.BDD
        Dim bddSociete As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSociete.BDD
        Dim strNom As String = Path.GetFileName(strFichier)
        ' These module-level counters are reset for each file, so after the loop they describe the
        ' last file only.
        intNBExtraitsIntegres = 0
        intNBExtraitsRejetes = 0

        Dim strContenu As String = File.ReadAllText(strFichier, Text.Encoding.GetEncoding(1252))
        ' Content starting with "<" is treated as XML and refused. The False result makes the
        ' caller count the file as failed.
        If strContenu.TrimStart().StartsWith("<") Then
            AddEntreeRapportIntegration("Le fichier '" & strNom & "' est un relevé XML (camt.053) : il s'intègre depuis la suite", True)
            Return False
        End If

        ' lstRelevesDuFichier holds every RELEVE inserted by this file, closed or not, for the
        ' cleanup below. lstComptesIntegres maps each DOS_CODE to the statement closed last in the
        ' file for that account.
        Dim lstRelevesDuFichier As New List(Of Integer)
        Dim lstComptesIntegres As New Dictionary(Of Integer, Integer)
        Dim blnFichierOK As Boolean = True
        Dim blnReleveEnCours As Boolean = False
        Dim intDosCode As Integer = 0
        Dim intRelNum As Integer = 0
        Dim intDecimales As Integer = 2
        Dim dblSolde As Double = 0
        Dim dblSoldeDebut As Double = 0
        Dim intIdDernier04 As Integer = 0
        Dim dtDernier04 As Date = Nothing
        Dim dtDernierValeur04 As Date = Nothing
        Dim strDernierCode04 As String = ""

        ' vbCrLf comes before vbLf and vbCr so that a CRLF pair counts as one separator, and empty
        ' lines are dropped.
        For Each strLigneLue As String In strContenu.Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
            ' Padding to 120 characters keeps every Substring below in range on short lines. For
            ' example, Substring(104, 16) needs 120 characters.
            Dim strData As String = strLigneLue.Replace(Chr(0), " ").PadRight(120)
            ' Records other than 01, 04, 05 and 07 are ignored.
            Select Case strData.Substring(0, 2)
                Case "01"
                    ' An open statement is closed first, so after a rejected "01" the following
                    ' 04, 05 and 07 records are skipped.
                    blnReleveEnCours = False
                    ' Characters that are not letters or digits become "0" before the lookup, so a
                    ' blank in the bank, branch or account field is compared as zero.
                    Dim strBanque As String = Regex.Replace(strData.Substring(2, 5), "[^A-Za-z0-9]", "0")
                    Dim strGuichet As String = Regex.Replace(strData.Substring(11, 5), "[^A-Za-z0-9]", "0")
                    Dim strCompte As String = Regex.Replace(strData.Substring(21, 11), "[^A-Za-z0-9]", "0")
                    Dim strDevise As String = strData.Substring(16, 3).Trim()
                    ' A blank decimal-count character (column 20) means 2 decimals. This count
                    ' drives both amount decoding and the final balance comparison.
                    intDecimales = If(strData.Substring(19, 1).Trim() = "", 2, TransformeCInt(strData.Substring(19, 1), 2))
                    Dim dtDebut As Date = RelevesFormaterDates(strData.Substring(34, 6))
                    dblSoldeDebut = RelevesControlerMontant(strData.Substring(90, 14), intDecimales)
                    Dim lignesCompte As DataRowView() = DataViewCompte.FindRows(New Object() {strBanque, strGuichet, strCompte})
                    If lignesCompte.Length = 0 Then
                        intNBExtraitsRejetes += 1
                        AddEntreeRapportIntegration("Relevé du " & dtDebut.ToString("dd/MM/yyyy") & " du compte " & strBanque & " " & strGuichet & " " & strCompte & " rejeté : compte inconnu (" & strNom & ")", True)
                        Continue For
                    End If
                    intDosCode = TransformeCInt(lignesCompte(0)("DOS_CODE"))
                    ' A statement with the same account, start date, old balance and imported type
                    ' counts as already integrated. It is rejected without failing the file.
                    If BaseDeDonnees.RecupererDonneesDataRow("SELECT REL_NUM FROM RELEVE WHERE DOS_CODE = @P1 AND REL_DATE_DEBUT = @P2 AND REL_SOLDE_DEBUT = @P3 AND REL_TYPE_RELEVE = @P4", bddReleve, Nothing, False, -1, Nothing, ParametresReleve(intDosCode, dtDebut, dblSoldeDebut, CInt(RelType.IMPORTE))) IsNot Nothing Then
                        intNBExtraitsRejetes += 1
                        AddEntreeRapportIntegration("Relevé du " & dtDebut.ToString("dd/MM/yyyy") & " du compte " & TransformeCStr(lignesCompte(0)("DOS_INTITULE")) & " rejeté : déjà intégré (" & strNom & ")")
                        Continue For
                    End If
                    ' A blank currency is stored as EUR, and REL_CHECKSUM receives the file name.
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DEVISE, REL_TYPE_RELEVE, REL_CHECKSUM) VALUES (@P1, @P2, @P3, @P4, @P5, @P6)", bddReleve, False, Nothing, True, -1,
                                                     ParametresReleve(intDosCode, dtDebut, dblSoldeDebut, If(strDevise = "", "EUR", strDevise), CInt(RelType.IMPORTE), strNom)) < 0 Then
                        ' Exit For stops the reading. The cleanup below then deletes every
                        ' statement this file has already inserted.
                        blnFichierOK = False
                        Exit For
                    End If
                    ' The statement is added to the list at once, so a later failure in the file
                    ' also removes this one.
                    intRelNum = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bddReleve)
                    lstRelevesDuFichier.Add(intRelNum)
                    ' The running balance starts at the old balance, and each "04" adds its signed
                    ' amount.
                    dblSolde = dblSoldeDebut
                    blnReleveEnCours = True
                Case "04"
                    ' An entry outside an open statement is skipped: before any "01", after a
                    ' rejected one, or after a "07".
                    If Not blnReleveEnCours Then Continue For
                    Dim dblMontant As Double = RelevesControlerMontant(strData.Substring(90, 14), intDecimales)
                    ' The operation date, value date and code are kept so that the following "05"
                    ' complements copy them.
                    dtDernier04 = RelevesFormaterDates(strData.Substring(34, 6))
                    dtDernierValeur04 = RelevesFormaterDates(strData.Substring(42, 6))
                    strDernierCode04 = strData.Substring(32, 2).Trim()
                    ' The value date is stored as read; ReleveDecalerDate is not applied here.
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_REF, ECR_NUMPIECE, ECR_CODEOPE, ECR_MOTIF_REJET, ECR_05, ECR_COMMENTAIRE) " &
                                                     "VALUES (@P1, @P2, @P3, @P4, False, @P5, @P6, @P7, @P8, @P9, @P10, False, False)", bddReleve, False, Nothing, True, -1,
                                                     ParametresReleve(intDosCode, intRelNum, dtDernier04, dtDernierValeur04, dblMontant, strData.Substring(48, 31).Trim(), strData.Substring(104, 16).Trim(), strData.Substring(81, 7).Trim(), strDernierCode04, strData.Substring(40, 2).Trim())) < 0 Then
                        blnFichierOK = False
                        Exit For
                    End If
                    ' This id links the following "05" records to their entry through ECR_NUM_04.
                    intIdDernier04 = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bddReleve)
                    ' For example, an old balance of 100.00 with entries of -30.00 and +5.50 gives
                    ' 75.50.
                    dblSolde += dblMontant
                Case "05"
                    ' intIdDernier04 is only reset per file, so the guard skips complements that
                    ' come before any "04" in the file.
                    If Not blnReleveEnCours OrElse intIdDernier04 = 0 Then Continue For
                    ' Complements carry a zero amount, so they never change the running balance.
                    ' Their text is taken from columns 46 to 118.
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_CODEOPE, ECR_COMPL, ECR_NUM_04, ECR_05, ECR_COMMENTAIRE) " &
                                                     "VALUES (@P1, @P2, @P3, @P4, False, 0, @P5, @P6, @P7, False, True)", bddReleve, False, Nothing, True, -1,
                                                     ParametresReleve(intDosCode, intRelNum, dtDernier04, dtDernierValeur04, strDernierCode04, strData.Substring(45, 73).Trim(), intIdDernier04)) < 0 Then
                        blnFichierOK = False
                        Exit For
                    End If
                Case "07"
                    If Not blnReleveEnCours Then Continue For
                    ' Closing the statement before the check makes later 04 and 05 records wait
                    ' for the next "01".
                    blnReleveEnCours = False
                    Dim dtFin As Date = RelevesFormaterDates(strData.Substring(34, 6))
                    Dim dblSoldeFin As Double = RelevesControlerMontant(strData.Substring(90, 14), intDecimales)
                    ' Both sides are rounded to the statement's decimals. With 2 decimals, 75.5
                    ' equals 75.50, but 75.49 fails the whole file, including statements already
                    ' closed.
                    If Math.Round(dblSolde, intDecimales) <> Math.Round(dblSoldeFin, intDecimales) Then
                        AddEntreeRapportIntegration("Fichier '" & strNom & "' rejeté : le relevé du " & dtFin.ToString("dd/MM/yyyy") & " du compte " & intDosCode & " ne mène pas de son ancien solde (" & dblSoldeDebut & ") à son nouveau solde (" & dblSoldeFin & ")", True)
                        blnFichierOK = False
                        Exit For
                    End If
                    ' The end date and new balance are written only once the balances match.
                    BaseDeDonnees.ExecuterRequete("UPDATE RELEVE SET REL_DATE_FIN = @P1, REL_SOLDE_FIN = @P2 WHERE REL_NUM = @P3", bddReleve, False, Nothing, True, -1, ParametresReleve(dtFin, dblSoldeFin, intRelNum))
                    ' The IS NULL condition means only the account's very first statement sets the
                    ' first statement and initial balance.
                    BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_PREM_RLV = @P1, DOS_SOLDE_INI = @P2 WHERE DOS_CODE = @P3 AND DOS_NUM_PREM_RLV IS NULL", bddSociete, False, Nothing, True, -1, ParametresReleve(intRelNum, dblSoldeDebut, intDosCode))
                    ' The indexer overwrites, so the statement closed last in the file for an
                    ' account is the one kept.
                    lstComptesIntegres(intDosCode) = intRelNum
                    intNBExtraitsIntegres += 1
            End Select
        Next

        ' The blnFichierOK test avoids a second message when an earlier failure already left a
        ' statement open.
        If blnReleveEnCours AndAlso blnFichierOK Then
            AddEntreeRapportIntegration("Fichier '" & strNom & "' rejeté : le dernier relevé n'a pas de nouveau solde", True)
            blnFichierOK = False
        End If

        ' Every statement inserted by the file is deleted with its entries when the file failed or
        ' when all its statements were rejected.
        If Not blnFichierOK OrElse intNBExtraitsIntegres = 0 Then
            For Each intRel As Integer In lstRelevesDuFichier
                ReleveSupprimerInfosReleve(intRel)
            Next
            ' This message is written only when nothing failed but every statement was rejected.
            If blnFichierOK Then AddEntreeRapportIntegration("Fichier '" & strNom & "' : aucun relevé intégré (" & intNBExtraitsRejetes & " rejeté" & Pluriel(intNBExtraitsRejetes) & ")")
            Return False
        End If

        ' The last-statement number and the balance flag are set only once the whole file has
        ' passed.
        For Each kv As KeyValuePair(Of Integer, Integer) In lstComptesIntegres
            BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_DERN_RLV = @P1 WHERE DOS_CODE = @P2", bddSociete, False, Nothing, True, -1, ParametresReleve(kv.Value, kv.Key))
            ReleveActiverCalculSoldes(kv.Key)
        Next
        ' The in-memory copy of the account table, which ReleveDecalageDate reads for DOS_BANQUE,
        ' is purged after its rows changed.
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)

        ' ArchiverReleve returns "OK" on success and a message otherwise. An archiving failure
        ' returns False, but the statements stay integrated.
        Dim strMsgErreur As String = ArchiverReleve(strFichier)
        If strMsgErreur <> "OK" Then
            AddEntreeRapportIntegration("Erreur lors de l'archivage du relevé '" & strNom & "' : " & strMsgErreur, True)
            Return False
        End If
        AddEntreeRapportIntegration("Fichier '" & strNom & "' intégré : " & intNBExtraitsIntegres & " relevé" & Pluriel(intNBExtraitsIntegres) & " intégré" & Pluriel(intNBExtraitsIntegres) & ", " & intNBExtraitsRejetes & " rejeté" & Pluriel(intNBExtraitsRejetes))
        TSS.ActiverUpdateReleveTSS()
        Return True
    End Function

    ''' <summary>A CFONB date (JJMMAA) as a date; years 00 to 69 are 20xx.</summary>
    Public Function RelevesFormaterDates(ByVal strDate As String) As Date
        ' Returns Nothing (the default Date) for anything other than six digits.
        ' RelevesControlerDates relies on that value.
        strDate = TransformeCStr(strDate).Trim()
        If strDate.Length <> 6 OrElse Not strDate.All(AddressOf Char.IsDigit) Then Return Nothing
        ' The year is two digits: 00 to 69 give 20xx and 70 to 99 give 19xx. For example, "150324"
        ' becomes 15/03/2024 and "311299" becomes 31/12/1999.
        Dim intAnnee As Integer = CInt(strDate.Substring(4, 2))
        ' An impossible day or month, such as "310224", makes the Date constructor throw. The
        ' Catch turns that into Nothing.
        Try
            Return New Date(If(intAnnee < 70, 2000, 1900) + intAnnee, CInt(strDate.Substring(2, 2)), CInt(strDate.Substring(0, 2)))
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A CFONB amount (14 characters, the last one carrying its sign: { and A to I positive, } and
    ''' J to R negative) with its number of decimals.
    ''' </summary>
    Public Function RelevesControlerMontant(ByVal strMontant As String, ByVal intDecimales As Integer) As Double
        strMontant = TransformeCStr(strMontant).Trim()
        ' An empty or blank amount is 0.
        If strMontant = "" Then Return 0
        ' The last character carries both the last digit and the sign.
        Dim cDernier As Char = strMontant(strMontant.Length - 1)
        Dim intSigne As Integer = 1
        Dim strChiffre As String
        Select Case cDernier
            Case "{"c : strChiffre = "0"
            ' For example, with 2 decimals, "0000000001234E" gives E = 5 and positive, so 12345 /
            ' 100 = 123.45. "0000000001234N" gives N = 5 and negative, so -123.45.
            Case "A"c To "I"c : strChiffre = CStr(AscW(cDernier) - AscW("A"c) + 1)
            Case "}"c : strChiffre = "0" : intSigne = -1
            Case "J"c To "R"c : strChiffre = CStr(AscW(cDernier) - AscW("J"c) + 1) : intSigne = -1
            ' Any other character is used as the digit itself with a positive sign. A non-numeric
            ' result makes Decimal.Parse throw, and this function does not catch it.
            Case Else : strChiffre = cDernier.ToString()
        End Select
        Dim decValeur As Decimal = Decimal.Parse(strMontant.Substring(0, strMontant.Length - 1) & strChiffre, CultureInfo.InvariantCulture)
        ' The division is done in Decimal before conversion to Double, and a negative decimal
        ' count is treated as 0.
        Return CDbl(intSigne * decValeur / CDec(10 ^ Math.Max(intDecimales, 0)))
    End Function

    ''' <summary>Removes a statement and its entries.</summary>
    Public Sub ReleveSupprimerInfosReleve(ByVal intRelNum As Integer)
        ' Both deletes run in one transaction, the entries before the statement they refer to by
        ' REL_NUM.
        BaseDeDonnees.ExecuterTransaction(New List(Of String) From {"DELETE FROM ECRITURE WHERE REL_NUM = @P1", "DELETE FROM RELEVE WHERE REL_NUM = @P1"},
                                          AccesModules.ListeModule.ModuleReleve.BDD, New List(Of Object) From {ParametresReleve(intRelNum), ParametresReleve(intRelNum)})
    End Sub

    ''' <summary>Marks accounts (a DOS_CODE, or a list of them) for the generation of their balances.</summary>
    Public Sub ReleveActiverCalculSoldes(ByVal objDosCodes As Object)
        Dim lst As New List(Of Integer)
        ' A String is enumerable but is excluded, so a single code given as text is read as one
        ' DOS_CODE and not character by character.
        If TypeOf objDosCodes Is IEnumerable AndAlso Not TypeOf objDosCodes Is String Then
            For Each o As Object In CType(objDosCodes, IEnumerable)
                ' Each item goes through text and then integer conversion, so numeric and text
                ' codes are accepted alike.
                lst.Add(TransformeCInt(TransformeCStr(o)))
            Next
        Else
            lst.Add(TransformeCInt(TransformeCStr(objDosCodes)))
        End If
        For Each intDosCode As Integer In lst
            ' -1 is the flag that ReleveGenerationNecessaire counts. A duplicate code only sets it
            ' again.
            BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE = -1 WHERE DOS_CODE = @P1", AccesModules.ListeModule.ModuleSociete.BDD, False, Nothing, True, -1, ParametresReleve(intDosCode))
        Next
    End Sub

    ''' <summary>Marks every account for the generation of its balances.</summary>
    Public Sub ReleveActiverCalculSoldesToutCompte()
        ' There is no WHERE clause, so every row of DOMICILIATION_SOCIETE is flagged.
        BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE = -1", AccesModules.ListeModule.ModuleSociete.BDD, False)
    End Sub

    ''' <summary>True when an account waits for the generation of its balances (DOS_GEN_SOLDE).</summary>
    Public Function ReleveGenerationNecessaire() As Boolean
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(*) FROM DOMICILIATION_SOCIETE WHERE DOS_GEN_SOLDE = -1", AccesModules.ListeModule.ModuleSociete.BDD)
        ' Returns False when the query gives no row or a null count, as well as when the count is
        ' zero.
        Return dr IsNot Nothing AndAlso Not IsDBNull(dr(0)) AndAlso Convert.ToInt32(dr(0)) > 0
    End Function

End Module
