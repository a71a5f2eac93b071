' Validates imported SEPA direct-debit records, resets the import state, and offers two lookups
' against the SDD databases. testerChamps walks gListeEnregistrements and reads each column by
' name: from gstrChampsFichierRem for the two remittance modules, or from gstrChampsFichier
' otherwise. It fills missing country, BIC and bank-name columns in place and records each failure
' in the gRapport entry at the same index. initialiserVariables replaces the shared lists,
' connections and counters and purges the in-memory SDD and B2B tables, so it has to run before
' records and report entries are added for testerChamps to read. getListeReperesSDD and
' isCompteDansHistoMandat are separate queries that return a dictionary keyed by ID_DEST and a
' yes/no history match.
Imports ClassImpression
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.ModulesTurbo


Partial Public Module import_SDD


    ' Liste de tableaux de strings pour se faciliter la vie !

    Public Sub testerChamps(ByRef FormAttenteImport As FormAttenteUtilisateur)

        ' The bar runs from 0 to the record count, and the state object is passed with the report
        ' so the waiting form picks up the new bounds before the loop moves the bar.
        FormAttenteImport.clsDonneesUtilisateur.ProgressBarMinimum = 0
        FormAttenteImport.clsDonneesUtilisateur.ProgressBarMaximum = gListeEnregistrements.Count
        FormAttenteImport.bgwImport.ReportProgress(2, FormAttenteImport.clsDonneesUtilisateur)

        ' This call sits outside the Try, so if it throws, the Finally that closes the connection
        ' does not run.
        connexionSwiftBicPlusIBAN()
        Try

            ' Starting at -1 and incrementing first gives the first row index 0, which keeps
            ' gRapport.Item(intIndex) aligned with the row's position; gRapport therefore needs at
            ' least as many entries as gListeEnregistrements.
            Dim intIndex As Integer = -1
            Dim dod_code, strIBAN, strMandatRef, strMandatIcs, strBQE_BIC, strBQE_CodePays, strType_Juridique As String
            For Each row As String() In gListeEnregistrements
                intIndex += 1
                evoluerProgression(intIndex, gListeEnregistrements.Count, FormAttenteImport)
                Select Case gstrModuleImp
                    Case "Prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Business"
                        ' Array.IndexOf returns -1 when a field name is absent from the column
                        ' list, and row(-1) then throws, which aborts the whole loop through the
                        ' Catch below.
                        dod_code = row(Array.IndexOf(Main.gstrChampsFichierRem, "DEST_CODE"))
                        strIBAN = row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_IBAN"))
                        strMandatRef = row(Array.IndexOf(Main.gstrChampsFichierRem, "MANDAT_REF"))
                        strMandatIcs = row(Array.IndexOf(Main.gstrChampsFichierRem, "MANDAT_ICS"))
                        strBQE_BIC = row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_BQE_BIC"))
                        strBQE_CodePays = row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_CODEPAYS"))
                        strType_Juridique = row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_TYPE_JURIDIQUE"))
                    Case Else
                        dod_code = row(Array.IndexOf(Main.gstrChampsFichier, "DEST_CODE"))
                        strIBAN = row(Array.IndexOf(Main.gstrChampsFichier, "DOD_IBAN"))
                        strMandatRef = row(Array.IndexOf(Main.gstrChampsFichier, "MANDAT_REF"))
                        strMandatIcs = row(Array.IndexOf(Main.gstrChampsFichier, "MANDAT_ICS"))
                        strBQE_BIC = row(Array.IndexOf(Main.gstrChampsFichier, "BQE_BIC"))
                        strBQE_CodePays = row(Array.IndexOf(Main.gstrChampsFichier, "DEST_CODEPAYS"))

                        strType_Juridique = row(Array.IndexOf(Main.gstrChampsFichier, "DEST_TYPE_JURIDIQUE"))
                End Select
                ' A missing recipient code skips every other check for this row, so a row reports
                ' at most this one message.
                If IsNothing(dod_code) OrElse dod_code.Trim() = String.Empty Then
                    ' On lance l'erreur car code destinataire manquant
                    gRapport.Item(intIndex).isCorrect = False
                    gRapport.Item(intIndex).ajouterMessage("Le code destinataire est manquant")
                Else
                    Select Case gstrModuleImp
                        Case "Prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Business"
                            ' In VB a Nothing string compares equal to String.Empty, so a null
                            ' country is also replaced; for example, an IBAN "BE68..." yields
                            ' "BE". Because row is the array held in gListeEnregistrements, the
                            ' write changes the stored record.
                            If row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_CODEPAYS")) = String.Empty OrElse row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_CODEPAYS")).Length <> 2 Then
                                If Len(row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_IBAN"))) >= 2 Then
                                    row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_CODEPAYS")) = row(Array.IndexOf(Main.gstrChampsFichierRem, "DD_IBAN")).Substring(0, 2)
                                End If
                            End If
                        Case Else
                            If row(Array.IndexOf(Main.gstrChampsFichier, "DEST_CODEPAYS")) = String.Empty OrElse row(Array.IndexOf(Main.gstrChampsFichier, "DEST_CODEPAYS")).Length <> 2 Then
                                If Len(row(Array.IndexOf(Main.gstrChampsFichier, "DOD_IBAN"))) >= 2 Then
                                    row(Array.IndexOf(Main.gstrChampsFichier, "DEST_CODEPAYS")) = row(Array.IndexOf(Main.gstrChampsFichier, "DOD_IBAN")).Substring(0, 2)
                                End If
                            End If
                    End Select

                    Select Case gstrModuleImp
                        Case "Prélèvements SEPA Business to Client", "Destinataires de prélèvements SEPA Business to Client"
                            ' A Nothing legal type differs from "CORE", so it also fails; Continue
                            ' For then skips the IBAN, BIC and ICS checks for this row.
                            If strType_Juridique <> "CORE" Then
                                gRapport.Item(intIndex).isCorrect = False
                                gRapport.Item(intIndex).ajouterMessage("Le type de prélèvement SEPA n'est pas 'CORE'")
                                Continue For
                            End If
                        Case "Prélèvements SEPA Business to Business", "Destinataires de Prélèvements SEPA Business to Business"
                            If strType_Juridique <> "B2B" Then
                                gRapport.Item(intIndex).isCorrect = False
                                gRapport.Item(intIndex).ajouterMessage("Le type de prélèvement SEPA n'est pas 'B2B'")
                                Continue For
                            End If
                    End Select

                    If IsNothing(strIBAN) OrElse strIBAN.Trim() = String.Empty Then
                        gRapport.Item(intIndex).isCorrect = False
                        gRapport.Item(intIndex).ajouterMessage("L'IBAN est manquant")
                    Else
                        Dim StrError As String = String.Empty
                        ' For the remittance modules this reads "DD_BQE_BIC" from
                        ' gstrChampsFichierRem, otherwise "BQE_BIC" from gstrChampsFichier; the
                        ' same selection is repeated for every BQE_ column below.
                        Dim strBIC = row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_BIC"))
                        Dim strBQE_RaisonSociale As String = String.Empty
                        Dim strCodePays As String = String.Empty
                        ' Only a BIC of exactly 8 or 11 characters is kept; any other length, or
                        ' Nothing, is replaced in the row by the one derived from the IBAN, and
                        ' every later read takes the BIC from the row rather than from strBIC.
                        If strBIC Is Nothing OrElse Not (strBIC.Length = 8 OrElse strBIC.Length = 11) Then
                            row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_BIC")) = TurboDLL.General.GetBicFromIban(strIBAN)
                        End If

                        ' On failure StrError supplies the report message; on success the bank
                        ' name and country left in the two string variables by this call are
                        ' copied into the row when they are not blank.
                        If Not GeneralControlerBicIban(row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_BIC")), strIBAN, StrError, strBQE_RaisonSociale, strCodePays) Then
                            gRapport.Item(intIndex).isCorrect = False
                            gRapport.Item(intIndex).ajouterMessage(StrError)
                        Else
                            If Not General.IsEmpty(strBQE_RaisonSociale, True) Then

                                row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_NOM")) = strBQE_RaisonSociale

                                'TFS 4090 : 28/11/2018
                            End If

                            If Not General.IsEmpty(strCodePays, True) Then
                                row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_CODEPAYS")) = strCodePays
                            End If
                            'TFS 4484: 30/04/2019
                            ' TFS 8502 : 10/03/2021
                            If row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_BIC")) Is Nothing OrElse (row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_BIC")) = String.Empty) Then

                                ' This is reached when the row's BIC is still Nothing or empty
                                ' after the derivation above, and it ends the checks for this row.
                                gRapport.Item(intIndex).isCorrect = False
                                gRapport.Item(intIndex).ajouterMessage("BIC non trouvé dans le référentiel")
                            Else 'End of TFS 8502 : 10/03/2021
                                ' The country is derived from the BIC only when neither the file
                                ' nor the BIC/IBAN check supplied one.
                                If General.IsEmpty(row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_CODEPAYS")), True) Then

                                    Dim strCodePaysPrefix As String = String.Empty
                                    ' Each prefix in this list is rewritten to "FR" before it is
                                    ' stored as the bank country.
                                    Dim strListePaysPrefixe As String = "GP|MQ|RE|GF|YT|BL|MF|PM"

                                    strCodePaysPrefix = TurboDLL.General.CutString(row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_BIC")), 4, 2)

                                    ' String.Contains does a substring match, so an empty slice
                                    ' also matches and becomes "FR".
                                    If strListePaysPrefixe.Contains(strCodePaysPrefix) Then
                                        strCodePaysPrefix = "FR"
                                    End If

                                    row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_CODEPAYS")) = strCodePaysPrefix
                                End If

                                ' An empty bank name falls back to the BIC itself, so the BQE_NOM
                                ' column is never left blank at this point.
                                If General.IsEmpty(row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_NOM")), True) Then
                                    row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_NOM")) = row(Array.IndexOf(If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", gstrChampsFichierRem, gstrChampsFichier), If(gstrModuleImp = "Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client", "DD_", "") & "BQE_BIC"))
                                End If

                                ' The limit applies after trimming: 35 characters pass and 36
                                ' fail. A Nothing reference would throw here and abort the loop
                                ' through the Catch.
                                If strMandatRef.Trim.Length > 35 Then
                                    ' On lance l'erreur si la référence du mandat est trop longue donc non conforme au référentiel ICS
                                    gRapport.Item(intIndex).isCorrect = False
                                    gRapport.Item(intIndex).ajouterMessage("Référence de mandat trop longue (" & strMandatRef.Trim & ")")
                                Else
                                    If IsNothing(strMandatIcs) OrElse strMandatIcs.Trim.Length = 0 Then
                                        ' On lance l'erreur si l'ICS n'est pas donné et donc obligatoire
                                        gRapport.Item(intIndex).isCorrect = False
                                        gRapport.Item(intIndex).ajouterMessage("L'ICS est manquant")
                                        'TFS 10020 - Contrôle de l'ICS
                                    ElseIf GeneralControlerIban(Left(strMandatIcs, 4) & Mid(strMandatIcs, 8)) <> "97" Then
                                        gRapport.Item(intIndex).isCorrect = False
                                        gRapport.Item(intIndex).ajouterMessage("L'ICS est invalide")
                                    ElseIf Not gListeICSSocieteEnCours.Contains(strMandatIcs) Then
                                        ' On lance l'erreur si l'ICS ne correspond pas à la société émettrice
                                        gRapport.Item(intIndex).isCorrect = False
                                        gRapport.Item(intIndex).ajouterMessage("L'ICS " & strMandatIcs & " n'appartient pas à la société émettrice")
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If
            Next
        Catch ex As Exception
            ' The original exception is not attached as an inner exception, and the method name
            ' runs straight into the message with no separator; any row not yet checked stays
            ' unchecked.
            Throw New Exception("Erreur bloquante dans " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
        Finally
            ' The Finally closes the lookup connection whether the loop ends normally or by the
            ' rethrow.
            If gConnexionSwiftBicPlusIBAN.State = ConnectionState.Open Then gConnexionSwiftBicPlusIBAN.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Resets all shared import state so a new import starts from empty lists, counters and
    ''' in-memory tables.
    ''' </summary>
    Public Sub initialiserVariables()

        ' Init
        TurboDLL.BaseDeDonnees.gstrCheminDonnees = gstrCheminDonneesImp
        gstrCodeBic = Nothing
        gstrIBAN = Nothing
        gstrAgence = Nothing
        ' intEnrMandatsCrees restarts at -1, while gIntMandatsCrees and _intNbMandatCrees restart
        ' at 0.
        intEnrMandatsCrees = -1

        Liste_Enregistrements = New List(Of String)
        gIntMandatsCrees = 0

        gListeICSSocieteEnCours = New List(Of String)

        gListeRequetesInsertDomiciliations = New List(Of CLSRequeteInsert)
        gListeRequetesInsertRemises = New List(Of CLSRequeteInsert)

        ' New, unopened connection objects replace the previous ones, so the State check in
        ' testerChamps's Finally sees Closed unless the connection was opened in between.
        gConnexionBIC = New OleDbConnection
        gConnexionSwiftBicPlusIBAN = New OleDbConnection
        gConnexionBase = New OleDbConnection
        gListeEnregistrements = New List(Of String())

        gRapport = New List(Of EntreeRapport)
        gRecapitulatif = New List(Of clsRecapRapport)

        _intNbMandatCrees = 0

        ' Each in-memory table is purged for both the core and the B2B variant, in five pairs, so
        ' cached rows from a previous import are not reused.
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_BANQUE)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_B2B_BANQUE)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_DESTINATAIRE)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DESTINATAIRE)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_B2B_MANDAT)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_SOCIETE_DESTINATAIRE)
        TurboDLL.BaseDeDonnees.PurgeBddMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SDD_B2B_SOCIETE_DESTINATAIRE)

        If Not gProfil Is Nothing Then
            _strNomProfil = gProfil.NOM
            ' The reserved profile name "_DEFAULT_" is stored as an empty name.
            If _strNomProfil = "_DEFAULT_" Then _strNomProfil = String.Empty
        End If

        _ListeRemisesInsert = New List(Of CLSRequeteInsert)
    End Sub

    ''' <summary>
    ''' Builds a lookup of every REPERE_DESTINATAIRE row keyed by ID_DEST; a null or empty result
    ''' gives an empty dictionary.
    ''' </summary>
    Public Function getListeReperesSDD() As Dictionary(Of String, clsRepereDestinataireSDD)

        Dim retour As New Dictionary(Of String, clsRepereDestinataireSDD)

        Dim dtReperes As DataTable = General.RecupererDonneesBase("SELECT * FROM REPERE_DESTINATAIRE", gConnexionBase)
        If Not IsNothing(dtReperes) AndAlso dtReperes.Rows.Count > 0 Then
            For Each row As DataRow In dtReperes.Rows
                Dim repere As New clsRepereDestinataireSDD
                ' Column values are assigned to the repere properties unconverted, so each
                ' property takes whatever the DataRow holds for that column.
                repere.DEST_AUTO = row("DEST_AUTO")
                repere.DEST_CODEPAYS_BDF = row("DEST_CODEPAYS_BDF")
                repere.DEST_DEVISE = row("DEST_DEVISE")
                repere.DEST_ECO = row("DEST_ECO")
                repere.DEST_FIN_AVP = row("DEST_FIN_AVP")
                repere.DEST_MONTANT = row("DEST_MONTANT")
                repere.DEST_NB_AVP = row("DEST_NB_AVP")
                repere.DEST_PERIODICITE = row("DEST_PERIODICITE")
                repere.DEST_PREMIER_AVP = row("DEST_PREMIER_AVP")
                repere.DEST_REF_ID = row("DEST_REF_ID")
                repere.DEST_REPERE = row("DEST_REPERE")
                repere.DEST_RI = row("DEST_RI")
                repere.DEST_TOP_DATE = row("DEST_TOP_DATE")
                repere.DOD_CODE = row("DOD_CODE")

                repere.ID_DEST = row("ID_DEST")
                repere.ID_MANDAT = row("ID_MANDAT")
                repere.ULTDEB_RS = row("ULTDEB_RS")

                ' Dictionary.Add throws on a repeated ID_DEST, so a duplicate key in the table
                ' stops the whole load.
                retour.Add(row("ID_DEST"), repere)
            Next


        End If
        Return retour

    End Function

    ''' <summary>
    ''' Reports whether any mandate history line of the given recipient code mentions the account,
    ''' for example LIBELLE containing "Compte : AB12X"; blnIsB2B selects the B2B database instead
    ''' of the core one.
    ''' </summary>
    Public Function isCompteDansHistoMandat(intDodCode As Integer, strIBAN As String, Optional blnIsB2B As Boolean = False) As Boolean
        ' Quotes in the IBAN are doubled so it stays inside the SQL literal; the integer code is
        ' concatenated directly, and the join matches each history row to its mandate through
        ' ID_MANDAT.
        Dim dtrHistoMandat As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM HISTO_MANDAT, MANDAT WHERE MANDAT.DOD_CODE = " & intDodCode & " AND HISTO_MANDAT.ID_MANDAT = MANDAT.ID_MANDAT AND HISTO_MANDAT.LIBELLE LIKE '%Compte : " & Replace(strIBAN, "'", "''") & "%'", If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)
        ' A match is any row in the table behind the returned DataRow; a Nothing result means no
        ' match.
        If Not dtrHistoMandat Is Nothing AndAlso dtrHistoMandat.Table.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
