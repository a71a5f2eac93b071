' Imports destination bank domiciliations from the records of a SEPA direct debit import file, one
' record at a time. Each record still marked correct is linked to its destination through the
' in-memory tables. An IBAN already known for that destination is only reported; a new IBAN either
' amends the domiciliations behind the matching mandates or is inserted as a new domiciliation.
' Database changes are queued as transaction requests against the base chosen from the import
' module, while the in-memory tables, chosen by blnIsB2B, are updated at once so later records see
' them. gRapport must hold one entry per record of gListeEnregistrements, since both are walked
' with the same index.
Imports System
Imports TurboDLL
Imports TurboDLL.mdlEnvoi

Partial Public Module import_SDD

    ''' <summary>
    ''' permet d'inserer les domiciliations de destinataire
    ''' </summary>
    ''' <param name="FormAttenteImport"></param>
    ''' <remarks></remarks>
    Public Sub insereDomiciliations(ByRef FormAttenteImport As FormAttenteUtilisateur)
        ' Counts only the domiciliations inserted, not those amended through a mandate; its value
        ' becomes the summary line added at the end.
        Dim bt As Integer = 0 'compteur

        Dim strBDD As String
        ' Only the two B2C module names select the B2C base; every other module name, the B2B ones
        ' included, falls to the B2B base.
        If gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client" OrElse gstrModuleImp = "Prélèvements SEPA Business to Client" Then
            strBDD = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()
        Else
            strBDD = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD()
        End If


        'creation des dictionnaires de données
        getDictionaryFromTable("ID_BANQUE", "BQE_BIC", "BANQUE", False)

        ' Collects each inserted domiciliation; nothing is read back from it in this method.
        Dim lstDomiciliation As New List(Of clsDomiciliation)

        Dim strAgence As String = String.Empty
        Dim strIban As String = String.Empty
        Dim strBic As String = String.Empty
        Dim strListeChamps() As String

        ' Debit import files carry the account in DD_ columns described by gstrChampsFichierRem,
        ' while destination files use DOD_ columns and gstrChampsFichier; the names chosen here
        ' are looked up in that field list to find each value's position in a record.
        Select Case gstrModuleImp

            Case "Prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Business"
                strAgence = "DD_AGENCE"
                strIban = "DD_IBAN"
                strBic = "DD_BQE_BIC"
                strListeChamps = gstrChampsFichierRem


            Case Else 'Destinataires SEPA B to C, Destinataires SEPA B to B
                strAgence = "DOD_AGENCE"
                strIban = "DOD_IBAN"
                strBic = "BQE_BIC"
                strListeChamps = gstrChampsFichier

        End Select

        ' Index into gRapport kept in step with the loop; every path, the catch included,
        ' increments it once before moving to the next record.
        Dim intIndex As Integer = 0
        For Each enr In gListeEnregistrements

            evoluerProgression(intIndex, gListeEnregistrements.Count, FormAttenteImport)

            Try
                ' Records already rejected by earlier checks are skipped without touching the
                ' database.
                If gRapport.Item(intIndex).isCorrect = False Then
                    intIndex += 1
                    Continue For
                End If

                If Not IsNothing(gProfil) Then
                    ' When a profile is loaded and its decrypted flag equals "oui", every
                    ' remaining correct record is rejected with the same message.
                    If DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                        gRapport.Item(intIndex).isCorrect = False
                        gRapport.Item(intIndex).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                        intIndex += 1
                        Continue For
                    End If
                End If

                Dim domi As New ImportExport.clsDomiciliation

                'Affectation des données
                domi.AGENCE = enr(Array.IndexOf(strListeChamps, strAgence))
                domi.IBAN = enr(Array.IndexOf(strListeChamps, strIban))

                Dim strIdBeneficiaire = String.Empty 'données de liaison avec le destinataire
                Dim strCodeDestinataire = enr(Array.IndexOf(strListeChamps, "DEST_CODE"))
                ' The destination is looked up by its code in the B2B or B2C in-memory table; no
                ' match leaves the identifier empty and the record is rejected below.
                Dim dataRowDestinataire As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {strCodeDestinataire}, New String() {"DEST_CODE"}, If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DESTINATAIRE, BaseDeDonnees.ListeBDDMemoire.SDD_DESTINATAIRE))

                If dataRowDestinataire IsNot Nothing Then
                    strIdBeneficiaire = dataRowDestinataire("ID_DEST")
                End If

                'Si le destinaitaire n'existe pas, on rejette l'enregistrement
                If General.IsEmpty(strIdBeneficiaire, True) Then
                    gRapport.Item(intIndex).ajouterMessage("le destinataire de code '" & strCodeDestinataire & "' est introuvable")
                    gRapport.Item(intIndex).isCorrect = False
                    intIndex += 1
                    Continue For
                End If

                'vérifie si l'iban existe, si oui on modifie la banque
                Dim dataRowDomiciliation As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {domi.IBAN, strIdBeneficiaire}, New String() {"DOD_IBAN", "ID_DEST"}, If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE, BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE))

                ' A domiciliation counts as known only when both the IBAN and the destination
                ' match, so the same IBAN under another destination is handled as new.
                If dataRowDomiciliation Is Nothing Then

                    Dim strMandatRef = TransformeCStr(enr(Array.IndexOf(strListeChamps, "MANDAT_REF")), False, True)

                    ' All mandates with the file's reference are fetched; if any exist, the new
                    ' IBAN amends existing domiciliations instead of creating one.
                    Dim dataRowMandat() As DataRowView = BaseDeDonnees.RecupererDonneesTabDataRowMemoire(New String() {strMandatRef}, New String() {"MANDAT_REF"}, If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_MANDAT, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT))

                    If dataRowMandat IsNot Nothing AndAlso dataRowMandat.Length > 0 Then
                        For Each dataRow In dataRowMandat

                            Dim strIdMandat = TransformeCStr(dataRow("ID_MANDAT"), False, True)

                            Dim strCodeDom = TransformeCStr(dataRow("DOD_CODE"), False, True)

                            'On regarde si le mandat est associé au destinataire
                            Dim strIdDest As String = BaseDeDonnees.RecupererDonneeChampMemoire(If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE, BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE), "ID_DEST", New String() {strCodeDom}, New String() {"DOD_CODE"})

                            ' Only mandates whose domiciliation belongs to this same destination
                            ' are amended; the others are left unchanged.
                            If strIdDest IsNot Nothing AndAlso strIdDest = strIdBeneficiaire Then

                                ' _lstMandatsAmendes is shared module state; the check keeps each
                                ' mandate identifier once even when several records amend it.
                                If _lstMandatsAmendes.Contains(strIdMandat) = False Then
                                    _lstMandatsAmendes.Add(strIdMandat)
                                End If

                                Dim dataRowMandatModif As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {strCodeDom}, New String() {"DOD_CODE"}, If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE, BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE))

                                ' The old BIC is found through the bank identifier of the
                                ' domiciliation being replaced, then looked up again to get the
                                ' old bank identifier.
                                Dim strBicOld As String = BaseDeDonnees.RecupererDonneeChampMemoire(If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_BANQUE, BaseDeDonnees.ListeBDDMemoire.SDD_BANQUE), "BQE_BIC", New String() {TransformeCStr(dataRowMandatModif("ID_BANQUE"), False, True)}, New String() {"ID_BANQUE"})

                                Dim strIbanOld As String = TransformeCStr(dataRowMandatModif("DOD_IBAN"), False, True)

                                Dim strBicNew As String = enr(Array.IndexOf(strListeChamps, strBic))
                                Dim strIbanNew As String = domi.IBAN

                                Dim strIdBanqueOld As String = BaseDeDonnees.RecupererDonneeChampMemoire(If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_BANQUE, BaseDeDonnees.ListeBDDMemoire.SDD_BANQUE), "ID_BANQUE", New String() {strBicOld}, New String() {"BQE_BIC"})

                                Dim strIdBanqueNew As String = BaseDeDonnees.RecupererDonneeChampMemoire(If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_BANQUE, BaseDeDonnees.ListeBDDMemoire.SDD_BANQUE), "ID_BANQUE", New String() {strBicNew}, New String() {"BQE_BIC"})

                                ' The agency written by the update comes from the new BIC, not
                                ' from the agency column of the file.
                                Dim strAgenceNew = TurboDLL.General.GetAgenceFromCodeBic(strBicNew)

                                ' Text values pass through CleanSqlArgument, while the bank
                                ' identifier and domiciliation code are placed into the statement
                                ' as they are.
                                Dim strSQL As String = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_AGENCE = '" & TurboDLL.General.CleanSqlArgument(strAgenceNew, False) & "', DOD_IBAN = '" & TurboDLL.General.CleanSqlArgument(strIbanNew, False) & "', ID_BANQUE = " & strIdBanqueNew & " WHERE DOD_CODE = " & strCodeDom

                                BaseDeDonnees.AddRequeteTransaction(strSQL, strBDD, True, "", Nothing, Nothing)

                                'Modif de l'iban dans la mémoire
                                BaseDeDonnees.UpdateDonneesMemoire(New String() {strCodeDom}, New String() {"DOD_CODE"}, New String() {"DOD_IBAN"}, New String() {strIbanNew}, If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE, BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE))

                                ' Only the IBAN of the cached row was changed; AmendementMandat
                                ' then receives old and new IBAN, bank identifiers and BICs, with
                                ' codes that fail to convert passed as 0.
                                AmendementMandat(General.TransformeCInt(strCodeDom, 0), strIbanOld, strIbanNew, General.TransformeCInt(strIdBanqueOld, 0), General.TransformeCInt(strIdBanqueNew, 0), strBicOld, strBicNew, strIdMandat, blnIsB2B, intIndex)

                            End If

                        Next

                    Else
                        ' With no matching mandate a new domiciliation is created, its bank
                        ' identifier found from the file's BIC in the cached bank table.
                        domi.ID_BANQUE = BaseDeDonnees.RecupererDonneeChampMemoire(If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_BANQUE, BaseDeDonnees.ListeBDDMemoire.SDD_BANQUE), "ID_BANQUE", New String() {enr(Array.IndexOf(strListeChamps, strBic))}, New String() {"BQE_BIC"})
                        domi.ID_BENEF_DEST = strIdBeneficiaire

                        lstDomiciliation.Add(domi)

                        gRapport.Item(intIndex).ajouterMessage("Ajout de la domiciliation " & domi.IBAN)

                        'ajout par requete, st insert mis trop long
                        Dim rq As New CLSRequeteInsert("DOMICILIATION_DESTINATAIRE")
                        rq.add("DOD_AGENCE", domi.AGENCE, 70, True, "", False)
                        rq.add("ID_DEST", domi.ID_BENEF_DEST, 0, True, "", False)
                        rq.add("ID_BANQUE", domi.ID_BANQUE, 0, True, "", False)
                        rq.add("DOD_IBAN", domi.IBAN, 0, True, "", False)

                        Dim msgErr As String = String.Empty

                        ' A request the transaction refuses rejects the record with the returned
                        ' message and is not counted.
                        If Not BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(True, False), strBDD, True, msgErr, Nothing, Nothing) Then
                            gRapport.Item(intIndex).isCorrect = False
                            gRapport.Item(intIndex).ajouterMessage("Erreur lors de l'ajout de la domiciliation : " & msgErr)
                            intIndex += 1
                            Continue For
                        End If

                        bt += 1

                        ' The identifier of the row just inserted becomes its DOD_CODE in memory,
                        ' so a later record with the same IBAN and destination is reported as
                        ' already inserted.
                        Dim intLastId = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(strBDD, -1, Nothing, Nothing)

                        'insertion en mémoire
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"ID_DEST", "DOD_IBAN", "DOD_CODE"}, New Object() {strIdBeneficiaire, domi.IBAN, intLastId}, If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE, BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE)) Then
                            ' If the cached row cannot be added, the whole in-memory domiciliation
                            ' table is purged rather than left without it.
                            BaseDeDonnees.PurgeBddMemoire(If(blnIsB2B = True, BaseDeDonnees.ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE, BaseDeDonnees.ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE))
                        End If

                    End If

                Else

                    ' Known IBAN for this destination: nothing is written, only a note in the
                    ' report.
                    gRapport.Item(intIndex).ajouterMessage("Domiciliation " & domi.IBAN & " déjà insérée")

                End If



                intIndex += 1

            Catch ex As Exception
                ' Any exception on a record is logged with its index and marks it incorrect; the
                ' loop goes on with the next record.
                General.wLog("Erreur lors de l'ajout d'une domiciliation SDD sur l'enregistrement " & intIndex & ": " & ex.Message & ex.StackTrace)
                'stockage des erreurs
                gRapport.Item(intIndex).isCorrect = False

                intIndex += 1
            End Try

        Next

        ' One summary line is added per call, holding the number of inserts.
        Dim recap As New clsRecapRapport
        recap.cle = "Nombre de domiciliations créés"
        recap.valeur = bt
        gRecapitulatif.Add(recap)
    End Sub



End Module
