' Turns a SEPA direct debit import file (CSV or XML) into records and writes them to the database:
' parseFichierSDD appends one string array per record to gListeEnregistrements, insereBanques and
' insereDestinataires then walk that list, and creerRequeteRemise turns a single record into a
' queued DEBIT_DIRECT insert. gstrModuleImp chooses the column layout throughout: the two
' "Prélèvements SEPA" modules read gstrChampsFichierRem with DD_-prefixed names, while the others
' read gstrChampsFichier. The insert methods read gRapport(i) by the record's position in
' gListeEnregistrements, so gRapport needs one entry per record. Each path through their loops
' advances i exactly once. Records already marked incorrect are skipped, and new failures are
' written back to gRapport, so later steps ignore those records.
Imports System.Reflection

Imports System.IO
Imports System.Collections
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports TurboDLL
Imports Microsoft.Office.Interop.Access.Dao
Imports System.Xml.Serialization


Partial Public Module import_SDD


    ''' <summary>
    ''' Every value is found by the position of its column name in gstrChampsFichierRem. A name
    ''' missing from that layout gives IndexOf = -1 and an out-of-range exception, so the layout
    ''' must contain every column read here, including MANDAT_REF.
    ''' </summary>
    Sub creerRequeteRemise(ByVal strDonneesEnregistrement As String())

        ' The recipient-only modules carry no debit lines, so no remittance row is built. The test
        ' compares the exact literals, including their differing capitalisation of "Prélèvements".
        If gstrModuleImp = "Destinataires de Prélèvements SEPA Business to Business" OrElse gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client" Then
            Return
        End If

        'on met les données en forme
        Nettoyage_Donnees_Enr_SDD(strDonneesEnregistrement, gstrChampsFichierRem)


        Dim i As CLSRequeteInsert = New CLSRequeteInsert("DEBIT_DIRECT")
        With i
            ' The company code comes from the company being imported, not from the record. All
            ' records of one import therefore belong to the same company.
            .add("SOC_CODE", gstrNumSocImp, 0, True, "", False)
            .add("DEST_CODE", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DEST_CODE")).Trim(), 70, True, "", False)
            .add("DD_RS", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_RS")).Trim(), 70, True, "", False)
            .add("DD_AD1", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_AD1")).Trim(), 70, True, "", False)
            .add("DD_AD2", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_AD2")).Trim(), 70, True, "", False)
            .add("DD_DEST_MAIL", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_DEST_MAIL")).Trim(), 255, True, "", False)
            .add("DD_DEST_REF", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_DEST_REF")).Trim(), 255, True, "", False)
            .add("DD_DEST_CODEPAYS", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_DEST_CODEPAYS")).Trim(), 2, True, "", False)
            .add("DD_IBAN", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_IBAN")).Trim(), 34, True, "", False)
            .add("DD_AGENCE", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_AGENCE")).Trim(), 70, True, "", False)
            .add("DD_BQE_BIC", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_BQE_BIC")).Trim(), 11, True, "", False)
            .add("DD_BQE_NOM", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_BQE_NOM")).Trim(), 70, True, "", False)
            .add("DD_BQE_CODEPAYS", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_BQE_CODEPAYS")).Trim(), 2, True, "", False)
            ' The amount and date go through the dedicated addMontant and addDate helpers. An
            ' empty execution date leaves the DD_EXECUTION column out of the insert entirely
            ' instead of passing an empty string.
            .addMontant("DD_MONTANT", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_MONTANT")).Trim)

            If strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_EXECUTION")).Trim() <> "" Then
                .addDate("DD_EXECUTION", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_EXECUTION")).Trim())
            End If

            Dim strDdRefId As String = If(strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_REF_ID")) = "", " ", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_REF_ID"))) 'si DD_REF_ID n'est pas rempli alors on charge un " " pour eviter une erreur en bdd
            .add("DD_REF_ID", strDdRefId.Trim(), 35, True, "", False)

            .add("DD_CODEPAYS_BDF", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_CODEPAYS_BDF")).Trim(), 2, True, "", False)
            .add("DD_RI", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_RI")).Trim(), 140, True, "", False)
            ' The currency is always EUR, whatever the file contains.
            .add("DD_DEVISE", "EUR", 0, True, "", False)
            ' The file column is named MANDAT_REF, without the DD_ prefix, but it is stored in
            ' DD_MANDAT_REF.
            .add("DD_MANDAT_REF", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "MANDAT_REF")).Trim(), 35, True, "", False)
        End With


        ' The query is only queued here. Running it is left to whatever consumes
        ' _ListeRemisesInsert.
        _ListeRemisesInsert.Add(i)

    End Sub


    ''' <summary>
    ''' The format is chosen from the extension, compared in upper case, so ".csv" and ".CSV" both
    ''' take the CSV path. Any other extension is treated as XML.
    ''' </summary>
    Public Sub parseFichierSDD()

        ' Only the raw-line list is recreated here. Records are appended to gListeEnregistrements
        ' as it stands.
        gListeLignes = New List(Of String)

        If UCase(gstrExtFichierSource) = ".CSV" Then

            Dim strFichierLu As StreamReader = New StreamReader(gstrCheminCompletFichierImport)
            Dim strLigne As String
            Dim strDonneesEnr As String()

            ' The first line is read and discarded as the header. A file with a header and three
            ' data lines yields three records.
            strLigne = strFichierLu.ReadLine
            ' Peek returning -1 marks the end of the stream, so the loop reads each remaining line
            ' exactly once.
            While strFichierLu.Peek <> -1
                strLigne = strFichierLu.ReadLine
                'on découpe l'enregistrement
                strDonneesEnr = strLigne.Split(";"c)

                'pour chaque donnée, si non vide, on supprime les espaces de début et de fin de chaîne
                For i As Integer = 0 To strDonneesEnr.Length - 1
                    If Not IsEmpty(strDonneesEnr(i), True) Then
                        strDonneesEnr(i) = strDonneesEnr(i).Trim()
                    End If
                Next
                ' Cleaning uses the same layout that the insert methods later index with. The two
                ' layouts must match the ones chosen in insereBanques and insereDestinataires.
                If gstrModuleImp = "Prélèvements SEPA Business to Client" OrElse gstrModuleImp = "Prélèvements SEPA Business to Business" Then
                    Nettoyage_Donnees_Enr_SDD(strDonneesEnr, gstrChampsFichierRem)

                Else
                    Nettoyage_Donnees_Enr_SDD(strDonneesEnr, gstrChampsFichier)
                End If

                ' A blank line splits into a single empty field (""→{""}, length 1) and is
                ' dropped. The raw line and its split record are added together, so on the CSV
                ' path gListeLignes and gListeEnregistrements stay aligned by index.
                If (Not strDonneesEnr Is Nothing) AndAlso strDonneesEnr.Length <> 1 Then
                    gListeLignes.Add(strLigne)
                    gListeEnregistrements.Add(strDonneesEnr)
                End If

            End While
        Else
            ' An XML file that cannot be read into the TurboDLL SDD document model raises the
            ' import error for message 1014.
            Dim document As TurboDLL.SDD.Document = DeserialiserXMLDebitDirect(gstrCheminCompletFichierImport)
            If IsNothing(document) Then
                Throw New Exception(MessErreur.MessageErreur(1014, "", ""))
            End If

            ' Each transaction inside each payment information block becomes one record.
            ' lireFichierXML flattens the transaction, together with its enclosing block, into a
            ' ";"-separated line, which is then split like a CSV line.
            For Each pmtInf As TurboDLL.SDD.PaymentInstructionInformation4 In document.CstmrDrctDbtInitn.PmtInfCollection
                For Each strDonneesFichier As TurboDLL.SDD.DirectDebitTransactionInformation9 In pmtInf.DrctDbtTxInfCollection

                    Dim irang As Integer = -1
                    Dim strDonneesEnr As String() = lireFichierXML(strDonneesFichier, pmtInf, irang).Split(";"c)

                    If gstrModuleImp = "Prélèvements SEPA Business to Client" OrElse gstrModuleImp = "Prélèvements SEPA Business to Business" Then
                        Nettoyage_Donnees_Enr_SDD(strDonneesEnr, gstrChampsFichierRem)
                    Else
                        Nettoyage_Donnees_Enr_SDD(strDonneesEnr, gstrChampsFichier)
                    End If

                    ' Unlike the CSV path, XML records are not trimmed or filtered by length, and
                    ' no raw line is added to gListeLignes.
                    gListeEnregistrements.Add(strDonneesEnr)

                Next
            Next

        End If

        ' The BIC connection is closed once parsing ends, whichever format was read.
        If gConnexionBIC.State = ConnectionState.Open Then
            gConnexionBIC.Close()
        End If

    End Sub

    ''' <summary>
    ''' Works in two passes: the first collects BICs absent from BANQUE and notes the outcome on
    ''' each record's report, and the second sends every new bank in one transaction.
    ''' </summary>
    Public Sub insereBanques(ByRef formattenteimport As FormAttenteUtilisateur)

        Dim listeBdqDispo As List(Of String)
        ' The list starts with the BICs already stored and grows as new ones are found. Three
        ' records sharing one unknown BIC give one "Ajout de la banque" message, two "déjà
        ' présente" messages and a single insert.
        listeBdqDispo = getListeChampFromTable("BQE_BIC", "BANQUE", "")

        Dim listeBanques As List(Of clsBanque) = New List(Of clsBanque)
        Dim bicBanque As String = String.Empty
        Dim caBanque As String = String.Empty
        Dim nomBanque As String = String.Empty
        Dim strChampsFichier As String()

        ' The remittance modules keep bank data in DD_BQE_* columns of the remittance layout.
        ' Every other module uses BQE_* columns of the standard layout.
        Select Case gstrModuleImp
            Case "Prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Business"
                bicBanque = "DD_BQE_BIC"
                caBanque = "DD_BQE_CODEPAYS"
                nomBanque = "DD_BQE_NOM"
                strChampsFichier = gstrChampsFichierRem


            Case Else
                bicBanque = "BQE_BIC"
                caBanque = "BQE_CODEPAYS"
                nomBanque = "BQE_NOM"
                strChampsFichier = gstrChampsFichier
        End Select

        ' i follows the record's position in gListeEnregistrements and indexes both gRapport and
        ' the progress bar. Every branch below must increment it exactly once.
        Dim i As Integer = 0
        For Each strDonnees As String() In gListeEnregistrements
            evoluerProgression(i, gListeEnregistrements.Count, formattenteimport)
            Try
                ' Records rejected by earlier steps get no bank work.
                If Not gRapport(i).isCorrect Then
                    i += 1
                    Continue For
                End If

                'L'utilisation de la page de création de coordonnées SDD est impossible si le profil n'y est pas habilité :
                If Not IsNothing(gProfil) AndAlso DeCrypter((gProfil.INTERDIRE_GESTION_CLIENT)) = "oui" Then
                    ' The profile check runs per record, so with a forbidding profile every
                    ' remaining valid record is marked incorrect with the same message.
                    gRapport(i).isCorrect = False
                    gRapport(i).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                    i += 1
                    Continue For
                End If

                ' The BIC is compared exactly as read from the record with List.Contains, so
                ' differing case or spacing counts as a different bank.
                Dim BIC_DEMANDE As String = strDonnees(Array.IndexOf(strChampsFichier, bicBanque))

                If listeBdqDispo.Contains(BIC_DEMANDE) = False Then
                    ' The bank keeps the record index i, tying it to the record whose report
                    ' announced it.
                    Dim cl As clsBanque = New clsBanque(strDonnees(Array.IndexOf(strChampsFichier, nomBanque)), strDonnees(Array.IndexOf(strChampsFichier, caBanque)), BIC_DEMANDE, i)
                    listeBanques.Add(cl)
                    gRapport(i).ajouterMessage("Ajout de la banque " & BIC_DEMANDE)
                    listeBdqDispo.Add(BIC_DEMANDE)
                Else
                    gRapport(i).ajouterMessage("Banque " & BIC_DEMANDE & " déjà présente")
                End If

                i += 1

            Catch ex As Exception
                ' An unexpected error only affects this record: it is logged, marked incorrect,
                ' and the loop goes on with the next index.
                wLog("Erreur lors de l'insertion des banques sur l'enregistrement " & i & ": " & ex.Message & ex.StackTrace)
                gRapport(i).isCorrect = False

                i += 1
            End Try

        Next

        Dim strListeRequetes As New List(Of String)

        ' Only the banks collected in the first pass are inserted. If none were collected, an
        ' empty array is sent to ExecuterTransaction.
        For Each b As clsBanque In listeBanques

            Dim cr As CLSRequeteInsert = New CLSRequeteInsert("BANQUE")
            cr.add("BQE_CODEPAYS", b.BQE_CODEPAYS, 2, True, "", False)
            cr.add("BQE_NOM", b.BQE_NOM, 70, True, "", False)
            cr.add("BQE_BIC", b.BQE_BIC, 11, True, "", False)
            strListeRequetes.Add(cr.ToRequeteString(False, False))
        Next

        'Insertion en base
        Dim resultatInsert As Integer = ExecuterTransaction(strListeRequetes.ToArray, gConnexionBase, Nothing, False)

        'Mise à jour du récapitulatif
        Dim rr As clsRecapRapport = New clsRecapRapport
        ' The count shown is the value returned by ExecuterTransaction, not the number of banks
        ' collected.
        rr.cle = "Nombre de banques créées"
        rr.valeur = CStr(resultatInsert)
        gRecapitulatif.Add(rr)
    End Sub


    ''' <summary>
    ''' Per-record failures go into gRapport and do not stop the loop. Only an error outside the
    ''' per-record handler makes the function return False, with the message and stack trace in
    ''' strMessage.
    ''' </summary>
    Public Function insereDestinataires(ByRef FormAttenteImport As FormAttenteUtilisateur, ByRef strMessage As String) As Boolean
        Try

            Dim listeRequetesDestinataire As New List(Of String)


            Dim strNomModuleDestinataire As String = String.Empty
            Dim strNomModuleSocDest As String = String.Empty
            Dim strBdd As String = String.Empty

            ' The two Business to Client modules (recipients or remittances) use the SDD in-memory
            ' tables and database. Any other module value falls to the B2B tables.
            Select Case gstrModuleImp
                Case "Destinataires de prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Client"
                    strNomModuleDestinataire = BaseDeDonnees.ListeBDDMemoire.SDD_DESTINATAIRE
                    strNomModuleSocDest = BaseDeDonnees.ListeBDDMemoire.SDD_SOCIETE_DESTINATAIRE
                    strBdd = AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()

                Case Else
                    strNomModuleDestinataire = BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DESTINATAIRE
                    strNomModuleSocDest = BaseDeDonnees.ListeBDDMemoire.SDD_B2B_SOCIETE_DESTINATAIRE
                    strBdd = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD()

            End Select

            Dim listeDestinataires As List(Of clsDestinataire) = New List(Of clsDestinataire)

            Dim codeDest As String = String.Empty
            Dim RS As String = String.Empty
            Dim AD1 As String = String.Empty
            Dim AD2 As String = String.Empty
            Dim Email As String = String.Empty
            Dim ref As String = String.Empty
            Dim CodePays As String = String.Empty

            Dim idTarif As String = String.Empty


            Dim listeTarifs As List(Of String) = New List(Of String)

            Dim intDest As Integer = 0
            Dim strChampsFichier As String()

            ' Both layouts share DEST_CODE. The remaining recipient fields are DD_-prefixed in the
            ' remittance layout and DEST_-prefixed in the recipient layout.
            Select Case gstrModuleImp

                Case "Prélèvements SEPA Business to Business", "Prélèvements SEPA Business to Client"
                    codeDest = "DEST_CODE"
                    RS = "DD_RS"
                    AD1 = "DD_AD1"
                    AD2 = "DD_AD2"
                    Email = "DD_DEST_MAIL"
                    ref = "DD_DEST_REF"
                    CodePays = "DD_DEST_CODEPAYS"
                    strChampsFichier = gstrChampsFichierRem

                Case Else ' Destinataire dans BDD Débit Directs
                    codeDest = "DEST_CODE"
                    RS = "DEST_RS"
                    AD1 = "DEST_AD1"
                    AD2 = "DEST_AD2"
                    Email = "DEST_MAIL"
                    ref = "DEST_REF"
                    CodePays = "DEST_CODEPAYS"
                    strChampsFichier = gstrChampsFichier

            End Select

            Dim i As Integer = 0
            For Each strDonnees As String() In gListeEnregistrements

                Try

                    evoluerProgression(i, gListeEnregistrements.Count, FormAttenteImport)
                    If Not gRapport(i).isCorrect Then
                        i += 1
                        Continue For
                    End If

                    'L'utilisation de la page de création de coordonnées SDD est impossible si le profil n'y est pas habilité :
                    If Not IsNothing(gProfil) AndAlso DeCrypter((gProfil.INTERDIRE_GESTION_CLIENT)) = "oui" Then
                        gRapport(i).isCorrect = False
                        gRapport(i).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                        i += 1
                        Continue For
                    End If

                    ' objDest maps both layouts onto the DESTINATAIRE column names, so the insert
                    ' and update below work the same way for either module.
                    Dim objDest As Hashtable = New Hashtable()

                    objDest("DEST_CODE") = strDonnees(Array.IndexOf(strChampsFichier, codeDest))
                    objDest("DEST_RS") = strDonnees(Array.IndexOf(strChampsFichier, RS))
                    objDest("DEST_AD1") = strDonnees(Array.IndexOf(strChampsFichier, AD1))
                    objDest("DEST_AD2") = strDonnees(Array.IndexOf(strChampsFichier, AD2))
                    objDest("DEST_MAIL") = strDonnees(Array.IndexOf(strChampsFichier, Email))
                    objDest("DEST_REF") = strDonnees(Array.IndexOf(strChampsFichier, ref))
                    objDest("DEST_CODEPAYS") = strDonnees(Array.IndexOf(strChampsFichier, CodePays))

                    'Requete insertion en base : on insère que pour les codes destinataire inexistants
                    Dim id_fournisseur_present As Integer = -1

                    ' Existence is decided from the in-memory copy of the recipient table, keyed
                    ' on DEST_CODE alone.
                    Dim dr_bdd As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire({objDest("DEST_CODE")}, {"DEST_CODE"}, strNomModuleDestinataire)

                    ' Only recipients created here are counted in intDest. Updates to existing
                    ' codes are not counted.
                    If dr_bdd Is Nothing Then 'DESTINATAIRE PAS EN BASE : on le crée et on renvoie son ID
                        Dim ir As CLSRequeteInsert = New CLSRequeteInsert("DESTINATAIRE")

                        ir.add("DEST_CODE", objDest(("DEST_CODE")), 70, True, "", False)
                        ir.add("DEST_RS", objDest(("DEST_RS")), 70, True, "", False)
                        ir.add("DEST_AD1", objDest(("DEST_AD1")), 70, True, "", False)
                        ir.add("DEST_AD2", objDest(("DEST_AD2")), 70, True, "", False)
                        ir.addMail("DEST_MAIL", objDest(("DEST_MAIL")))
                        ir.add("DEST_REF", objDest(("DEST_REF")), 255, True, "", False)
                        ir.add("DEST_CODEPAYS", objDest(("DEST_CODEPAYS")), 2, True, "", False)

                        Dim strErreur As String = String.Empty
                        If Not BaseDeDonnees.AddRequeteTransaction(ir.ToRequeteString(True, True), strNomModuleDestinataire, True, strErreur, Nothing, Nothing) Then

                            gRapport(i).isCorrect = False
                            gRapport(i).ajouterMessage("Erreur lors de l'ajout du code destinataire " & objDest("DEST_CODE") & " : " & strErreur)
                            i += 1
                            Continue For

                        Else
                            gRapport(i).ajouterMessage("Ajout du destinataire")
                            intDest += 1

                        End If

                        ' The new ID is read immediately after the insert succeeds, from the
                        ' module's database. Running another insert first would return the wrong
                        ' ID.
                        id_fournisseur_present = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(strBdd, -1, Nothing, Nothing)

                        ' Recording the new code and ID in memory sends later records with the
                        ' same code to the update branch. If that fails, the in-memory table is
                        ' purged.
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"DEST_CODE", "ID_DEST"}, New Object() {objDest("DEST_CODE"), id_fournisseur_present}, strNomModuleDestinataire) Then
                            BaseDeDonnees.PurgeBddMemoire(strNomModuleDestinataire)
                        End If

                    Else
                        ' For an existing code, every field except DEST_CODE is overwritten from
                        ' the file, matched on ID_DEST. A code appearing twice in one file
                        ' therefore ends with the values of its last record.
                        id_fournisseur_present = CInt(dr_bdd("ID_DEST")) 'DESTINATAIRE EN BASE : on renvoie son ID

                        Dim ir As CLSRequeteUpdate = New CLSRequeteUpdate("DESTINATAIRE")

                        ir.add("DEST_AD1", objDest(("DEST_AD1")), 0)
                        ir.add("DEST_AD2", objDest(("DEST_AD2")), 0)
                        ir.add("DEST_CODEPAYS", objDest(("DEST_CODEPAYS")), 0)
                        ir.addMail("DEST_MAIL", objDest(("DEST_MAIL")))
                        ir.add("DEST_REF", objDest(("DEST_REF")), 0)
                        ir.add("DEST_RS", objDest(("DEST_RS")), 0)

                        ir.addWhereInteger("ID_DEST", id_fournisseur_present)

                        Dim strErreur As String = String.Empty
                        If Not BaseDeDonnees.AddRequeteTransaction(ir.toRequeteString(True, True), strNomModuleDestinataire, True, strErreur, Nothing, Nothing) Then

                            gRapport(i).isCorrect = False
                            gRapport(i).ajouterMessage("Erreur lors de la mise à jour du code destinataire " & objDest("DEST_CODE") & " : " & strErreur)
                            i += 1
                            Continue For

                        End If

                    End If


                    ' The company link is handled for new and existing recipients alike, using the
                    ' ID obtained above.
                    If Not IsEmpty(id_fournisseur_present, True) Then
                        'La société du dossier en cours d'import est rattachée au destinataire s'il n'y est pas déjà rattaché

                        Dim dr_soc_fournisseur As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire({id_fournisseur_present, gstrNumSocImp}, {"ID_DEST", "SOC_CODE"}, strNomModuleSocDest)

                        ' The link is inserted only when the in-memory link table has no row for
                        ' this recipient and company, so repeated records do not create duplicate
                        ' links.
                        If dr_soc_fournisseur Is Nothing Then
                            Dim ir2 As CLSRequeteInsert = New CLSRequeteInsert("SOCIETE_DESTINATAIRE")

                            ir2.addInteger("SOC_CODE", gstrNumSocImp)
                            ir2.addInteger("ID_DEST", id_fournisseur_present)

                            Dim strErreur As String = String.Empty
                            If Not BaseDeDonnees.AddRequeteTransaction(ir2.ToRequeteString(False, False), strNomModuleSocDest, True, strErreur, Nothing, Nothing) Then
                                gRapport(i).isCorrect = False
                                gRapport(i).ajouterMessage("Erreur lors du rattachement du code destinataire " & objDest("DEST_CODE") & " à la société : " & strErreur)
                                i += 1
                                Continue For

                            Else
                                gRapport(i).ajouterMessage("Rattachement à la société '" & gstrNomSocieteImport & "'")
                            End If

                            ' The new link is mirrored in memory so later records see it. The
                            ' table is purged if that fails.
                            If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"ID_DEST", "SOC_CODE"}, New Object() {id_fournisseur_present, gstrNumSocImp}, strNomModuleSocDest) Then
                                BaseDeDonnees.PurgeBddMemoire(strNomModuleSocDest)
                            End If
                        Else
                            gRapport(i).ajouterMessage("Le destinataire est déjà rattaché à la société " & gstrNomSocieteImport)

                        End If
                    End If

                    ' The single increment on the success path. Each Continue For above performs
                    ' its own increment.
                    i += 1
                Catch ex As Exception
                    ' The error is logged with the record index. The record is marked incorrect
                    ' and the loop continues.
                    wLog("Erreur lors de l'ajout d'un destinataire SDD sur l'enregistrement " & i & ": " & ex.Message & ex.StackTrace)
                    gRapport(i).isCorrect = False

                    i += 1
                End Try
            Next

            ' The summary counts created recipients only.
            gRecapitulatif.Add(New clsRecapRapport("Nombre de destinataires insérés", CStr(intDest)))
        Catch ex As Exception
            ' Reached only by errors outside the loop's own handler, such as module or table
            ' resolution.
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True
    End Function

End Module
