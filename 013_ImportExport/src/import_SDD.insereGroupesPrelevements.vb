' Attaches imported direct-debit recipients to groups in REPERE_DESTINATAIRE and provides the
' connection and lookup helpers that the import uses. creerRapport builds one gRapport entry per
' record of gListeEnregistrements and resets gRecapitulatif. insereGroupesPrelevements then walks
' the same records, using the same index to update or fail each entry. For each valid record it
' either updates the amount of an existing recipient, domiciliation and group link, or queues an
' insert that runs in one final transaction. Column positions come from looking up field names in
' gstrChampsFichierRem for the two SEPA modules, or in gstrChampsFichier for other modules.
' connexionBDD opens the shared gConnexionBase that the lookup helpers and queries read through.
Imports System.Data.OleDb
Imports TurboDLL

Partial Public Module import_SDD
    '************************ VARIABLES GLOBAUX


    Public Sub insereGroupesPrelevements(ByRef FormAttenteImport As FormAttenteUtilisateur)
        ' When isFichierCSV reports false and no group name is set, no record can get a group, so
        ' a count of 0 is recorded and the sub returns before any query runs.
        If Not isFichierCSV("") Then
            If IsNothing(gstrNomGroupeImport) OrElse gstrNomGroupeImport.Length = 0 Then
                Dim elementAucun As New clsRecapRapport("Nombre de destinataires rattachés à un groupe", "0")
                gRecapitulatif.Add(elementAucun)
                Exit Sub
            End If
        End If

        Dim strTable As String
        ' B2B imports read the B2B in-memory domiciliation and mandate tables, and other imports
        ' read the standard ones; both names are passed to RecupererDonneesDataRowMemoire below.
        If blnIsB2B Then
            strTable = BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE
        Else
            strTable = BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE
        End If

        Dim strTableMandat As String
        If blnIsB2B Then
            strTableMandat = BaseDeDonnees.ListeBDDMemoire.SDD_B2B_MANDAT
        Else
            strTableMandat = BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT
        End If

        ' The keys are upper-cased DEST_CODE values and the values are ID_DEST. The code read from
        ' each record is upper-cased before lookup, so codes match regardless of case.
        Dim dictionnaireBenefDest As Dictionary(Of String, String) = getDictionaryFromTable("ID_DEST", "DEST_CODE", "DESTINATAIRE", True)

        Dim arrayChamps() As String
        Dim strChampRepere As String
        Dim strChampMontant As String
        Dim strChampRI As String
        Dim strChampReference As String
        Dim strChampCodePays As String

        Dim strChampPeriodicite As String
        Dim strChampPremierAvp As String
        Dim strChampNbAvp As String
        Dim strChampFinAvp As String

        Dim strChampIBAN As String

        ' The two SEPA modules read DD_ columns from the remittance field list; the schedule
        ' columns keep their DEST_ names in both branches.
        If (gstrModuleImp = "Prélèvements SEPA Business to Client" _
            OrElse gstrModuleImp = "Prélèvements SEPA Business to Business") Then
            arrayChamps = gstrChampsFichierRem
            strChampRepere = "DD_REPERE"
            strChampMontant = "DD_MONTANT"
            strChampRI = "DD_RI"
            strChampReference = "DD_REF_ID"
            strChampCodePays = "DD_CODEPAYS_BDF"

            strChampPeriodicite = "DEST_PERIODICITE"
            strChampPremierAvp = "DEST_PREMIER_AVP"
            strChampNbAvp = "DEST_NB_AVP"
            strChampFinAvp = "DEST_FIN_AVP"

            strChampIBAN = "DD_IBAN"
        Else
            arrayChamps = gstrChampsFichier
            strChampRepere = "DEST_REPERE"
            strChampMontant = "DEST_MONTANT"
            strChampRI = "DEST_RI"
            strChampReference = "DEST_REF_ID"
            strChampCodePays = "DEST_CODEPAYS_BDF"

            strChampPeriodicite = "DEST_PERIODICITE"
            strChampPremierAvp = "DEST_PREMIER_AVP"
            strChampNbAvp = "DEST_NB_AVP"
            strChampFinAvp = "DEST_FIN_AVP"

            strChampIBAN = "DOD_IBAN"
        End If

        ' Only inserts are collected here, to run together after the loop; updates of existing
        ' links are executed one at a time as they are found.
        Dim listeRequetes As New List(Of String)
        ' This index selects the gRapport entry for the current record. Every path through the
        ' loop body, including each Continue For and the Catch, must advance it, or later messages
        ' land on the wrong record.
        Dim intIndexTraitement As Integer = 0

        ' The existing links are loaded once before the loop; links created during this run are
        ' tracked only in listeTripletsReperes.
        Dim tableReperesDestinataires As DataTable = General.RecupererDonneesBase("SELECT * FROM REPERE_DESTINATAIRE", gConnexionBase)

        ' The duplicate test uses List.Contains, which compares entries through ClsTripletRepere's
        ' Equals.
        Dim listeTripletsReperes As New List(Of ClsTripletRepere)
        For Each row As DataRow In tableReperesDestinataires.Rows
            Dim tripletRepere As New ClsTripletRepere
            tripletRepere.ID_BENEF_DEST = row.Item("ID_DEST")
            tripletRepere.DOMICILIATION_CODE = row.Item("DOD_CODE")
            tripletRepere.REPERE = row.Item("DEST_REPERE")

            listeTripletsReperes.Add(tripletRepere)
        Next

        For Each arrayEnregistement As String() In gListeEnregistrements
            evoluerProgression(intIndexTraitement, gListeEnregistrements.Count, FormAttenteImport)
            Try
                ' A profile whose decrypted INTERDIRE_GESTION_CLIENT is "oui" fails every record
                ' in turn, each with its own message.
                If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                    gRapport(intIndexTraitement).isCorrect = False
                    gRapport(intIndexTraitement).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                    intIndexTraitement += 1
                    Continue For
                End If
                ' Records already marked incorrect by earlier import steps are skipped and keep
                ' their existing messages.
                If Not gRapport(intIndexTraitement).isCorrect Then
                    intIndexTraitement += 1
                    Continue For
                End If
                Dim strNumRepere As String = String.Empty
                ' If a field name is missing from arrayChamps, IndexOf returns -1, the array
                ' access throws, and the Catch fails the record.
                strNumRepere = arrayEnregistement(Array.IndexOf(arrayChamps, strChampRepere))

                ' A global group name overrides the repère read from the record; for example, a
                ' record with repère "G1" imported under group "Clients" is attached to "Clients".
                If Not IsNothing(gstrNomGroupeImport) AndAlso gstrNomGroupeImport.Length > 0 Then
                    strNumRepere = gstrNomGroupeImport
                End If

                ' A record with an empty repère gets no group and no message, and it keeps its
                ' current report status.
                If Not IsNothing(strNumRepere) AndAlso strNumRepere.Length > 0 Then
                    Dim tripletRepere As New ClsTripletRepere
                    ' An unknown DEST_CODE makes Dictionary.Item throw KeyNotFoundException, which
                    ' the Catch turns into a failed record.
                    tripletRepere.ID_BENEF_DEST = dictionnaireBenefDest.Item(arrayEnregistement(Array.IndexOf(arrayChamps, "DEST_CODE")).ToUpper)
                    Dim strDomCode As String = String.Empty
                    ' The domiciliation must match both the recipient ID and the record's IBAN in
                    ' the chosen in-memory table.
                    Dim rowDomiciliation As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {tripletRepere.ID_BENEF_DEST, arrayEnregistement(Array.IndexOf(arrayChamps, strChampIBAN))}, New String() {"ID_DEST", "DOD_IBAN"}, strTable)
                    If rowDomiciliation IsNot Nothing Then
                        strDomCode = rowDomiciliation.Item("DOD_CODE")
                    Else
                        gRapport(intIndexTraitement).ajouterMessage("Erreur lors de l'ajout du groupe " & strNumRepere & " : la domiciliation n'a pas été trouvée pour ce destinataire")
                        gRapport(intIndexTraitement).isCorrect = False
                        intIndexTraitement += 1
                        Continue For
                    End If

                    Dim listeRepereDestinataire As DataRow() = tableReperesDestinataires.Select("ID_DEST = " & tripletRepere.ID_BENEF_DEST & " AND DOD_CODE = " & strDomCode & " AND DEST_REPERE = '" & strNumRepere.Replace("'", "''") & "'")
                    tripletRepere.DOMICILIATION_CODE = strDomCode
                    tripletRepere.REPERE = strNumRepere

                    ' The triplet is found here if it was already in the database at load time or
                    ' was queued by an earlier record. In that case the amount is updated at once,
                    ' outside the batched transaction, and nothing is inserted.
                    If listeTripletsReperes.Contains(tripletRepere) Then
                        Dim nouveauMontant As String = arrayEnregistement(Array.IndexOf(arrayChamps, strChampMontant))
                        gRapport(intIndexTraitement).ajouterMessage("Destinataire déjà rattaché au groupe, mise à jour du montant à " & nouveauMontant & " EUR")
                        Dim updateRepereDest As New CLSRequeteUpdate("REPERE_DESTINATAIRE")
                        updateRepereDest.addMontant("DEST_MONTANT", nouveauMontant)
                        updateRepereDest.addWhereInteger("DOD_CODE", tripletRepere.DOMICILIATION_CODE)
                        updateRepereDest.addWhereInteger("ID_DEST", tripletRepere.ID_BENEF_DEST)
                        updateRepereDest.addWhere("DEST_REPERE", tripletRepere.REPERE)
                        ExecuterTransaction(updateRepereDest.toRequeteString(False, False), gConnexionBase, Nothing)
                        intIndexTraitement += 1
                        Continue For
                    End If


                    ' The triplet is registered before the mandate check, so a later record with
                    ' the same recipient, domiciliation and group takes the update branch.
                    listeTripletsReperes.Add(tripletRepere)

                    Dim reqInsertRepereDestinataire As New CLSRequeteInsert("REPERE_DESTINATAIRE")
                    reqInsertRepereDestinataire.addInteger("ID_DEST", tripletRepere.ID_BENEF_DEST)
                    reqInsertRepereDestinataire.addInteger("DOD_CODE", strDomCode)
                    reqInsertRepereDestinataire.add("DEST_REPERE", strNumRepere, 70, True, "", False)
                    reqInsertRepereDestinataire.addMontant("DEST_MONTANT", arrayEnregistement(Array.IndexOf(arrayChamps, strChampMontant)))
                    reqInsertRepereDestinataire.add("DEST_DEVISE", "EUR", 0, True, "", False)
                    reqInsertRepereDestinataire.add("DEST_RI", arrayEnregistement(Array.IndexOf(arrayChamps, strChampRI)), 0, True, "", False)
                    reqInsertRepereDestinataire.add("DEST_REF_ID", arrayEnregistement(Array.IndexOf(arrayChamps, strChampReference)), 0, True, "", False)
                    reqInsertRepereDestinataire.add("DEST_CODEPAYS_BDF", arrayEnregistement(Array.IndexOf(arrayChamps, strChampCodePays)), 0, True, "", False)

                    ' The value "-1" turns on the automatic schedule columns; "0" leaves them out
                    ' of the insert.
                    Dim strIsAuto As String = "0"

                    ' Scheduling needs at least one of the four schedule fields filled and a
                    ' periodicity other than "0". Example: periodicity "0" with a first date set
                    ' keeps "0", while an empty periodicity with NB_AVP "12" gives "-1", because
                    ' "" differs from "0".
                    If Not IsEmpty(arrayEnregistement(Array.IndexOf(arrayChamps, strChampPeriodicite)), True) OrElse
                        Not IsEmpty(arrayEnregistement(Array.IndexOf(arrayChamps, strChampPremierAvp)), True) OrElse
                        Not IsEmpty(arrayEnregistement(Array.IndexOf(arrayChamps, strChampNbAvp)), True) OrElse
                        Not IsEmpty(arrayEnregistement(Array.IndexOf(arrayChamps, strChampFinAvp)), True) Then
                        If arrayEnregistement(Array.IndexOf(arrayChamps, strChampPeriodicite)) <> "0" Then
                            strIsAuto = "-1"
                        End If
                    End If

                    If strIsAuto = "-1" Then
                        reqInsertRepereDestinataire.addInteger("DEST_AUTO", "-1")
                        reqInsertRepereDestinataire.addInteger("DEST_PERIODICITE", arrayEnregistement(Array.IndexOf(arrayChamps, strChampPeriodicite)))
                        reqInsertRepereDestinataire.addDate("DEST_PREMIER_AVP", arrayEnregistement(Array.IndexOf(arrayChamps, strChampPremierAvp)))
                        reqInsertRepereDestinataire.addInteger("DEST_NB_AVP", arrayEnregistement(Array.IndexOf(arrayChamps, strChampNbAvp)))
                        reqInsertRepereDestinataire.addDate("DEST_FIN_AVP", arrayEnregistement(Array.IndexOf(arrayChamps, strChampFinAvp)))
                    End If

                    Dim strIdMandat As String = String.Empty
                    ' The mandate is found by domiciliation code alone. Without a mandate the
                    ' record fails and its insert is never queued.
                    Dim rowMandat As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {strDomCode}, New String() {"DOD_CODE"}, strTableMandat)
                    If rowMandat IsNot Nothing Then
                        strIdMandat = rowMandat.Item("ID_MANDAT")
                    Else
                        gRapport(intIndexTraitement).ajouterMessage("Erreur lors du rattachement au groupe : impossible de trouver un mandat rattaché au compte '" & arrayEnregistement(Array.IndexOf(arrayChamps, strChampIBAN)) & "'")
                        gRapport(intIndexTraitement).isCorrect = False
                        intIndexTraitement += 1
                        Continue For
                    End If
                    reqInsertRepereDestinataire.addInteger("ID_MANDAT", strIdMandat)

                    ' The same insert text is built a second time for the log.
                    listeRequetes.Add(reqInsertRepereDestinataire.ToRequeteString(True, False))
                    wLog("SQL insertion dans le groupe = ")
                    wLog(reqInsertRepereDestinataire.ToRequeteString(True, False))
                    gRapport(intIndexTraitement).ajouterMessage("Rattachement au groupe " & strNumRepere)
                End If

                intIndexTraitement += 1
            Catch ex As Exception
                wLog("Erreur lors du rattachement d'un destinataire à un groupe SDD sur l'enregistrement " & intIndexTraitement & ": " & ex.Message & ex.StackTrace)
                gRapport(intIndexTraitement).isCorrect = False
                intIndexTraitement += 1
            End Try
        Next

        ' All queued inserts run in a single call, and its returned integer is reported as the
        ' attached count; the amount updates done during the loop are not included.
        Dim intNbAttrib As Integer = Fonctions_gestion_bdd.ExecuterTransaction(listeRequetes.ToArray, gConnexionBase, Nothing, False)

        Dim element As New clsRecapRapport
        element.cle = "Nombre de destinataires rattachés à un groupe"
        element.valeur = CStr(intNbAttrib)
        gRecapitulatif.Add(element)

    End Sub
    ''' <summary>
    ''' Opens gConnexionSwiftBicPlusIBAN on the accdb file in the application's startup folder
    ''' through the ACE OLE DB provider. Any failure is rethrown as a new exception carrying the
    ''' inner message and stack trace.
    ''' </summary>
    Public Sub connexionSwiftBicPlusIBAN()
        Try
            'connexion à la base BDD
            Dim strOleDBase As String
            strOleDBase = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=;" & "data source=" & Application.StartupPath & "\SE_SWIFT_BICPlusIBAN.accdb" & ";persist security info=false"
            gConnexionSwiftBicPlusIBAN = New OleDbConnection(strOleDBase)

            gConnexionSwiftBicPlusIBAN.Open()
        Catch ex As Exception
            Throw New Exception("Impossible de se connecter à la base " & gstrCheminDonneesImp & "\" & gstrNomBaseImp & vbCrLf & ex.Message & ex.StackTrace)
        End Try
    End Sub

    Public Sub connexionBDD()
        Try
            'connexion à la base BDD
            Dim strOleDBase As String
            ' The password comes from TurboDLL.General.getBddPass, and the file path is
            ' gstrCheminDonneesImp joined to gstrNomBaseImp. This must succeed before
            ' insereGroupesPrelevements or getDictionaryFromTable run, since both query
            ' gConnexionBase.
            strOleDBase = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";" & "data source=" & gstrCheminDonneesImp & "\" & gstrNomBaseImp & ";persist security info=false"
            gConnexionBase = New OleDbConnection(strOleDBase)

            gConnexionBase.Open()
        Catch ex As Exception
            Throw New Exception("Impossible de se connecter à la base " & gstrCheminDonneesImp & "\" & gstrNomBaseImp & vbCrLf & ex.Message & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Permet de récupérer la liste des valeurs d'un champ dans une table
    ''' </summary>
    ''' <param name="strChamp">champ concerné</param>
    ''' <param name="strTable">Table à étudier</param>
    ''' <param name="strBase">Base à utiliser si aucune connexion n'est ouverte</param>
    ''' <returns>liste des valeurs du champ donné</returns>
    Public Function getListeChampFromTable(ByVal strChamp As String, ByVal strTable As String, Optional strBase As String = "") As List(Of String)
        Dim listeVals As New List(Of String)
        ' The field and table names are concatenated into the SQL text, so callers pass plain
        ' identifiers.
        Dim strRequete As String = "SELECT " & strChamp & " FROM " & strTable
        Dim dtTableVals As DataTable = Nothing
        ' An open gConnexionBase takes precedence, and strBase is used only when that connection
        ' is Nothing. If neither is available, the empty list is returned.
        If Not gConnexionBase Is Nothing Then
            dtTableVals = General.RecupererDonneesBase(strRequete, gConnexionBase)
        ElseIf Not String.IsNullOrEmpty(strBase) Then
            dtTableVals = General.RecupererDonneesBase(strRequete, strBase)
        End If

        If Not IsNothing(dtTableVals) AndAlso dtTableVals.Rows.Count > 0 Then
            For Each row As DataRow In dtTableVals.Rows
                ' Values keep the order returned by the query, and duplicates are kept.
                listeVals.Add(row.Item(strChamp))
            Next
        End If
        Return listeVals
    End Function

    ''' <summary>
    ''' Creates one report entry per record, numbered by its position in gListeEnregistrements;
    ''' insereGroupesPrelevements relies on this order. Entries are appended to gRapport, which is
    ''' not cleared here, and each starts as correct.
    ''' </summary>
    Public Sub creerRapport()
        Dim intNum As Integer = 0
        For Each element As String() In gListeEnregistrements
            Dim newEntreeRapport As New EntreeRapport
            newEntreeRapport.nomFichier = gstrCheminCompletFichierImport
            newEntreeRapport.intIndexLigne = intNum
            ' This is the same module test used in insereGroupesPrelevements, so the report reads
            ' its columns from the same field list as the import.
            Select Case gstrModuleImp
                Case "Prélèvements SEPA Business to Client", _
                    "Prélèvements SEPA Business to Business"
                    newEntreeRapport.raisonSociale = element(Array.IndexOf(gstrChampsFichierRem, "DD_RS"))
                    newEntreeRapport.BIC = element(Array.IndexOf(gstrChampsFichierRem, "DD_BQE_BIC"))
                    newEntreeRapport.IBAN = element(Array.IndexOf(gstrChampsFichierRem, "DD_IBAN"))
                Case Else
                    newEntreeRapport.raisonSociale = element(Array.IndexOf(gstrChampsFichier, "DEST_RS"))
                    newEntreeRapport.BIC = element(Array.IndexOf(gstrChampsFichier, "BQE_BIC"))
                    newEntreeRapport.IBAN = element(Array.IndexOf(gstrChampsFichier, "DOD_IBAN"))
            End Select
            newEntreeRapport.isCorrect = True
            newEntreeRapport.commentaire = "Traitement correct"
            intNum += 1
            gRapport.Add(newEntreeRapport)
        Next
        ' The recap list is replaced here, so anything added to it before this call is discarded.
        gRecapitulatif = New List(Of clsRecapRapport)
    End Sub

    ''' <summary>
    ''' Retourne un dictionaire generique à partir d'une table
    '''     Exemple : getDictionaryFromTable("ID_DEST", "DEST_CODE", "DESTINATAIRE") pour avoir le dictionaire ayant pour clé dest_code et valeur ID_DEST
    ''' </summary>
    ''' <param name="strChampIndex">Le champ qui servira d'index</param>
    ''' <param name="strChampValeur">Le champ qui contiendra la valeur</param>
    ''' <param name="strTable">La table</param>
    Public Function getDictionaryFromTable(ByVal strChampIndex As String, ByVal strChampValeur As String, ByVal strTable As String, Optional ByVal isToUpper As Boolean = False) As Dictionary(Of String, String)
        ' The result maps strChampValeur to strChampIndex, which is the reverse of what the
        ' parameter names suggest.
        Dim dictionaryValeurs As New Dictionary(Of String, String)
        Dim tableValeurs As DataTable = General.RecupererDonneesBase("SELECT " & strChampIndex & ", " & strChampValeur & " FROM " & strTable, gConnexionBase)
        If Not IsNothing(tableValeurs) AndAlso tableValeurs.Rows.Count > 0 Then
            For Each row As DataRow In tableValeurs.Rows
                ' The first row with a given value wins and later duplicates are ignored. With
                ' isToUpper, "abc" and "ABC" both become the key "ABC", and the first row's index
                ' is kept.
                If Not dictionaryValeurs.ContainsKey(row.Item(strChampValeur)) Then
                    If isToUpper Then
                        Dim stringValeur As String = General.TransformeCStr(row.Item(strChampValeur), False, True).ToUpper
                        Dim stringIndex As String = General.TransformeCStr(row.Item(strChampIndex), False, True).ToUpper
                        If Not dictionaryValeurs.ContainsKey(stringValeur) Then
                            dictionaryValeurs.Add(stringValeur, stringIndex)
                        End If
                    Else
                        Dim stringValeur As String = General.TransformeCStr(row.Item(strChampValeur), False, True)
                        Dim stringIndex As String = General.TransformeCStr(row.Item(strChampIndex), False, True)
                        If Not dictionaryValeurs.ContainsKey(stringValeur) Then
                            dictionaryValeurs.Add(stringValeur, stringIndex)
                        End If
                    End If
                End If
            Next
        End If

        Return dictionaryValeurs
    End Function
End Module
