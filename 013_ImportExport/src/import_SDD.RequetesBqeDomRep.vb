Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Collections
Imports Microsoft.Office.Interop
Imports ImportExport.CRecherche
Imports ImportExport.CCoordonneesBancaires
Imports System.Runtime.InteropServices
Imports ImportExport.Import
Imports VB = Microsoft.VisualBasic

Partial Public Module import_SDD


    ''' <summary>
    ''' Completes each remittance insert waiting in _ListeRemisesInsert with values that only exist
    ''' in the database, then runs all of them in one transaction. A remittance is kept only if its
    ''' DEST_CODE, DD_IBAN and DD_MANDAT_REF all match rows already in the database; any other
    ''' remittance is skipped with no error. Any exception returns False with the message in
    ''' strMessageErreur.
    ''' </summary>
    Private Function Integre_Donnees_Rem(ByVal strDonneesEnregistrement() As String, _
                                    ByVal objConnImp As OleDbConnection, _
                                    ByVal CollectionRequetesRem As Specialized.ListDictionary, _
                                    ByRef intEnrRemCrees As Integer, _
                                    ByRef strMessageErreur As String) _
                                                       As Boolean

        Try
            ' The three dictionaries hold the database state once, so the loop below does not run
            ' a query for each remittance.
            Dim dictMandat As New Dictionary(Of String, clsMandat)
            Dim dictDestinataire As New Dictionary(Of String, String)
            Dim dictDomicialiationDesti As New Dictionary(Of String, String)

            'Récupère les mandats en base
            Dim MandatsBase As DataTable = RecupererDonneesBase("SELECT MANDAT_REF, ETAT_MANDAT, MANDAT_DATE_SIGN, MIGRATION, MIGRATION_EFFECTUEE FROM MANDAT", objConnImp)
            If Not (IsNothing(MandatsBase)) Then
                If MandatsBase.Rows.Count > 0 Then
                    For Each dr As DataRow In MandatsBase.Rows
                        ' If the table holds the same key twice, the first row read wins and later
                        ' rows are ignored.
                        If Not dictMandat.ContainsKey(dr("MANDAT_REF")) Then
                            dictMandat.Add(dr("MANDAT_REF"), New clsMandat(dr("MANDAT_REF"), dr("ETAT_MANDAT"), dr("MANDAT_DATE_SIGN"), _
                                                                           dr("MIGRATION"), dr("MIGRATION_EFFECTUEE")))
                        End If
                    Next
                End If
            End If

            'Récupère les destinataires en base
            Dim DestinatairesBase As DataTable = RecupererDonneesBase("SELECT ID_DEST, DEST_CODE FROM DESTINATAIRE", objConnImp)
            If Not (IsNothing(DestinatairesBase)) Then
                If DestinatairesBase.Rows.Count > 0 Then
                    For Each dr As DataRow In DestinatairesBase.Rows
                        If Not dictDestinataire.ContainsKey(dr("DEST_CODE")) Then
                            dictDestinataire.Add(dr("DEST_CODE"), dr("ID_DEST"))
                        End If
                    Next
                End If
            End If


            'Récupère les domiciliations Debiteur en base
            Dim DomicilationDestBase As DataTable = RecupererDonneesBase("SELECT DOD_CODE, DOD_IBAN FROM DOMICILIATION_DESTINATAIRE", objConnImp)
            If Not (IsNothing(DomicilationDestBase)) Then
                If DomicilationDestBase.Rows.Count > 0 Then
                    For Each dr As DataRow In DomicilationDestBase.Rows
                        ' Keyed by IBAN, so an IBAN shared by several domiciliations maps to the
                        ' first DOD_CODE read.
                        If Not dictDomicialiationDesti.ContainsKey(dr("DOD_IBAN")) Then
                            dictDomicialiationDesti.Add(dr("DOD_IBAN"), dr("DOD_CODE"))
                        End If
                    Next
                End If
            End If


            Dim DOD_IBAN_Integre As String = String.Empty


            Dim strIDDestinataire As String = String.Empty
            Dim strCodeDomiciliation As String = String.Empty
            Dim dod_id As String = String.Empty
            Dim dom_etat As String = String.Empty
            Dim dom_date As String = String.Empty
            Dim dom_migration As String = String.Empty
            Dim dom_migration_effectuee As String = String.Empty

            Dim listeRequetes As New List(Of String)

            'On utilise la collection d'insert en mémoire 
            'pour inserer les remises SANS TEXTE6
            For Each t As CLSRequeteInsert In _ListeRemisesInsert

                ' Reset on every pass so values found for the previous remittance can't be reused
                ' when this one has no match.
                strIDDestinataire = String.Empty
                strCodeDomiciliation = String.Empty
                dod_id = String.Empty
                dom_etat = String.Empty
                dom_date = String.Empty
                dom_migration = String.Empty
                dom_migration_effectuee = String.Empty

                If dictDestinataire.ContainsKey(t.getValue("DEST_CODE")) Then
                    strIDDestinataire = dictDestinataire(t.getValue("DEST_CODE"))
                End If
                If dictDomicialiationDesti.ContainsKey(t.getValue("DD_IBAN")) Then
                    strCodeDomiciliation = dictDomicialiationDesti(t.getValue("DD_IBAN"))
                End If
                If dictMandat.ContainsKey(t.getValue("DD_MANDAT_REF")) Then
                    dod_id = t.getValue("DD_MANDAT_REF")
                    dom_etat = dictMandat(dod_id).ETAT_MANDAT
                    dom_date = dictMandat(dod_id).MANDAT_DATE_SIGN
                    dom_migration = dictMandat(dod_id).MIGRATION
                    dom_migration_effectuee = dictMandat(dod_id).MIGRATION_EFFECTUEE
                End If

                ' Empty strings mean "not found". All three links are required, because the insert
                ' needs the debtor ID, the account code and the mandate data.
                If strIDDestinataire <> String.Empty AndAlso strCodeDomiciliation <> String.Empty AndAlso _
                dod_id <> String.Empty Then
                    'on ajoute les champs qui n'etaient pas dispo au chargement de la collection
                    'on est obligé de les rajouter maintenant car on a besoin de l'ID du destianire 
                    t.add("ID_DEST", strIDDestinataire, , True)
                    t.add("DOD_CODE", strCodeDomiciliation, , True)
                    t.add("DD_ETAT_MANDAT", dom_etat, , True)
                    t.addDate("DD_MANDAT_DATE_SIGN", dom_date)
                    ' The legal type is always "CORE" for remittances built here.
                    t.add("DD_DEST_TYPE_JURIDIQUE", "CORE", , True)
                    If IsNothing(dom_migration) = False Then
                        t.addBoolean("DD_MIGRATION", dom_migration)
                    End If
                    t.addBoolean("DD_MIGRATION_EFFECTUEE", dom_migration_effectuee)
                    listeRequetes.Add(t.ToRequeteString)
                End If
            Next


            'Insertion en masse 
            intEnrRemCrees = ExecuterTransaction(listeRequetes.ToArray, objConnImp, Nothing, False)

            Return True
        Catch ex As Exception
            ' The function name is put in front so the caller's message shows which step failed.
            strMessageErreur = "Fonction Integre_Donnees_Rem : " & ex.Message
            Return False
        End Try

    End Function


    '*******************************************************
    ' Fonction de test de l'existence de la R-card et du BIC 
    ' dans la collection
    '*******************************************************
    Private Function Dom_assoc_a_Code_CollecDom(ByVal CollecRequetesDom As Specialized.ListDictionary, _
                                ByVal strCode As String, _
                                ByVal strDom As String) _
                                              As Boolean

        ' Two-level lookup: the outer collection is keyed by code, and each value is an inner
        ' ListDictionary keyed by domiciliation. It is True only when both keys are present.
        If CollecRequetesDom.Contains(strCode) Then
            Dim ListeDictDom As New Specialized.ListDictionary
            ListeDictDom = CollecRequetesDom(strCode)
            If ListeDictDom.Contains(strDom) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function


    '*******************************************************
    '' Fonction de test de l'existence de la banque dans la 
    '' bdd et dans la collection
    '*******************************************************
    Private Function Test_et_Inser_Req_Bqe(ByRef CollectionRequetesBqe As Specialized.ListDictionary, _
                            ByVal strSQLRequeteBqeComm As String, _
                            ByVal strDonneesEnregistrement() As String, _
                            ByRef strNomChampErreur As String, _
                            ByVal dataTableRecupDomBqe As DataTable) _
                                                        As Boolean

        Dim index As Integer
        Dim existsDom As Boolean

        ' No bank check is made when no bank fields are mapped (-1) or when the field one past the
        ' bank start is empty.
        If gintNbreChampsBaseBqe <> -1 AndAlso _
           strDonneesEnregistrement(gintIndiceChampsFichierBqe + 1) <> "" Then

            'Test de l'existence dans la bdd
            Dim dataRowsResultatDom As DataRow()
            Dim strOrdreChampsBase As String
            Dim strSelectionChampsBase As String

            strOrdreChampsBase = gstrChampsBase(gintIndiceChampsBaseBqe) & " ASC"
            ' Finds the bank in the rows already loaded by matching the mapped base column against
            ' the file value at the bank start index.
            strSelectionChampsBase = gstrChampsBase(gintIndiceChampsBaseBqe) & " = '" _
                                   & strDonneesEnregistrement(gintIndiceChampsFichierBqe) & "'"
            dataRowsResultatDom = dataTableRecupDomBqe.Select(strSelectionChampsBase, strOrdreChampsBase)
            If dataRowsResultatDom Is Nothing OrElse dataRowsResultatDom.Length = 0 Then

                'test de l'existence dans la collection
                index = 0
                ' The module is known by comparing its full label exactly. The client module reads
                ' its BIC position from gstrChampsFichier, and every other module reads it from
                ' gstrChampsFichierRem. Array.IndexOf gives -1 when the name is absent.
                If gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client" Then
                    index = Array.IndexOf(gstrChampsFichier, "BQE_BIC")
                Else
                    index = Array.IndexOf(gstrChampsFichierRem, "DD_BQE_BIC")
                End If
                existsDom = Bqe_CollecBqe(CollectionRequetesBqe, strDonneesEnregistrement(index).Trim(New Char() {CType(" ", Char)}))
                If Not existsDom Then

                    'on insère la requete d'ajout de la banque
                    If Not Inser_Requete_Bqe(CollectionRequetesBqe, _
                                             strSQLRequeteBqeComm, _
                                             strDonneesEnregistrement, _
                                             strNomChampErreur, _
                                             index) Then
                        Return False
                    End If
                End If
            End If
        End If


        Return True

    End Function


    '**************************************************
    ' Fonction de test de l'existence dans la collection
    ' des requetes de créaton de la Banque
    '**************************************************
    Private Function Bqe_CollecBqe(ByVal CollecRequetesBqe As Specialized.ListDictionary, _
                                   ByVal strBicBque As String) _
                                           As Boolean

        If CollecRequetesBqe.Contains(strBicBque) Then
            Return True
        Else
            Return False
        End If

    End Function


    '********************************************
    'Fonction d'ajout des requetes de création 
    'banque à la liste des requetes
    '********************************************
    Private Function Inser_Requete_Bqe(ByRef CollectionRequetesBqe As Specialized.ListDictionary, _
                                            ByVal strSQLRequeteBqeComm As String, _
                                            ByVal strDonneesEnregistrement() As String, _
                                            ByRef strNomChampErreur As String, _
                                            ByVal intIndexBic As Integer) _
                                                          As Boolean

        ' When the profile forbids client management, this returns True so the import goes on, but
        ' no bank insert is queued. The decrypted value must equal "oui" exactly.
        If Not IsNothing(gProfil) AndAlso _
        DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
            'on verifie si le profil autorise l'import de gestion de clients
            Return True
        End If


        Dim strSQLRequeteBqe As String = ""

        ' The query is built and checked before the duplicate test. An invalid field therefore
        ' fails the record even if this BIC is already queued.
        If Not CreeRequeteSQLBqe(strSQLRequeteBqe, _
                                strDonneesEnregistrement, _
                                strSQLRequeteBqeComm, _
                                strNomChampErreur) Then
            Return False
        End If

        'on insére la requete de création de la banque dans la collection
        'si elle n"existe pas déjà
        If Not CollectionRequetesBqe.Contains(strDonneesEnregistrement(intIndexBic).Trim(New Char() {CType(" ", Char)})) Then

            CollectionRequetesBqe.Add(strDonneesEnregistrement(intIndexBic).Trim(New Char() {CType(" ", Char)}), strSQLRequeteBqe)

        End If

        Return True

    End Function


    '***********************************************************
    'Fonction de création d'une requete de création d'une banque
    '***********************************************************
    Private Function CreeRequeteSQLBqe(ByRef strSQLRequeteBqe As String, _
                                     ByVal strDonneesEnregistrement As String(), _
                                     ByVal strSQLRequeteBqeComm As String, _
                                     ByRef strNomChampErreur As String) _
                                                     As Boolean

        ' Appends each bank field as a quoted literal to strSQLRequeteBqeComm, which must end with
        ' an open parenthesis. For example, a prefix ending in "(" with the fields "ABC" and ""
        ' gives "...('ABC', ' ');".
        Dim indexChamps As Integer

        strSQLRequeteBqe = strSQLRequeteBqeComm

        For indexChamps = gintIndiceChampsFichierBqe To gintIndiceChampsFichierBqe + gintNbreChampsFichierBqe - 1
            Dim strDonneesEnCours As String = strDonneesEnregistrement(indexChamps).Trim(New Char() {CType(" ", Char)})
            'Recuperer le nom du champs de la base associé au champ du fichier d'import
            Dim strNomChampBase As String = gstrChampsFichier(indexChamps)
            If Not (Verif_Validite_Donnees_SDD(strNomChampBase, strDonneesEnCours)) Then
                strNomChampErreur = strNomChampBase
                Return False
            End If

            ' An empty field is stored as one space, not as NULL or an empty string.
            If strDonneesEnCours = "" Then
                strDonneesEnCours = " "
            End If
            ' Each single quote is doubled so the value stays inside its SQL literal.
            strSQLRequeteBqe = strSQLRequeteBqe & "'" & strDonneesEnCours.Replace("'", "''") & "', "

        Next

        ' Removes the ", " left after the last field. If no bank fields are mapped, this cuts the
        ' last two characters of the prefix instead.
        strSQLRequeteBqe = strSQLRequeteBqe.Remove(strSQLRequeteBqe.Length - 2, 2)
        strSQLRequeteBqe = strSQLRequeteBqe & ");"


        Return True

    End Function


    '********************************************
    'Fonction d'ajout des requetes de création 
    'domiciliation à la liste des requetes et mise à 
    'jour collec Dom après ajout requete
    '********************************************
    Private Function Inser_Requete_Dom_SDD(ByRef CollectionRequetesDom As Specialized.ListDictionary, _
                                        ByVal strSQLRequeteDomComm As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByRef strNomChampErreur As String) _
                                                                As Boolean


        ' Unlike the bank case, a refused insert is written to the report before the import goes
        ' on.
        If Not IsNothing(gProfil) AndAlso _
            DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
            'on verifie si le profil autorise l'import de gestion de clients
            addInformationRapport("Les coordonnées n'ont pas été insérées car le profil n'y est pas autorisé")
            Return True
        End If


        Dim CollecRequetesDom As New Specialized.ListDictionary
        Dim CollecRequetesDomBis As New Specialized.ListDictionary
        Dim strSQLRequeteDOM As String = ""


        'Creer la requete d'insertion de la domiciliation
        If strDonneesEnregistrement(gintIndiceChampsFichierBqe + 2).Trim(New Char() {ControlChars.NullChar}) = "" Then
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierBqe)
            Return False
        End If

        If Not CreeRequeteSQLDom_SDD(strSQLRequeteDOM, _
                                 strDonneesEnregistrement, _
                                 strSQLRequeteDomComm) Then
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierDom)
            Return False
        End If

        'ajouter la requete insert à la collecRequetesDom
        CollecRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(New Char() {CType(" ", Char)}), strSQLRequeteDOM)
        CollecRequetesDomBis.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(New Char() {CType(" ", Char)}), CollecRequetesDom)
        CollectionRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(New Char() {CType(" ", Char)}), CollecRequetesDomBis)
        Return True

    End Function


    '***********************************************************
    'Fonction de création d'une requete de création d'une domiciliation
    '***********************************************************
    Private Function CreeRequeteSQLDom_SDD(ByRef strSQLRequetesDomCree As String, _
                                         ByVal strDonneesEnregistrement() As String, _
                                         ByVal strSQLRequeteDomComm As String) _
                                                         As Boolean
        ' Builds the domiciliation values and also queues a CLSRequeteInsert in
        ' gListeRequetesInsertDomiciliations. That list must exist before this is called.
        Dim indexChamps As Integer = 0
        Dim strDonneesEnCours As String
        'Creer la requete d'insertion de la domiciliation
        strSQLRequetesDomCree = strSQLRequeteDomComm
        Dim dic As CLSRequeteInsert


        Dim strNomChampBase As String

        For indexChamps = 0 To gintNbreChampsFichierDom - 1
            strDonneesEnCours = strDonneesEnregistrement(gintIndiceChampsFichierDom + indexChamps).Trim(New Char() {CType(" ", Char)})
            'Recuperer le nom du champs de la base associé au champ du fichier d'import
            strNomChampBase = gstrChampsFichier(gintIndiceChampsFichierDom + indexChamps)

            ' The value is checked after trimming spaces, the same value that is written to the
            ' query.
            If Not (Verif_Validite_Donnees_SDD(strNomChampBase, strDonneesEnregistrement(gintIndiceChampsFichierDom + indexChamps).Trim(New Char() {CType(" ", Char)}))) Then
                Return False
            End If
            ' Empty fields stay as '' here; they are not turned into one space as for banks.
            strSQLRequetesDomCree = strSQLRequetesDomCree & "'" & strDonneesEnCours.Replace("'", "''") & "', "
        Next


        'on ajoute la DOMICILIATION_DESTINATAIRE à la liste gListeRequetesInsertDomiciliations
        dic = New CLSRequeteInsert("DOMICILIATION_DESTINATAIRE")

        ' Both branches fill the same DOD_ columns. The client module reads positions by DOD_ and
        ' BQE_ names in gstrChampsFichier, and the other modules read them by DD_ names in
        ' gstrChampsFichierRem. Only DOD_AGENCE is trimmed, of all whitespace.
        If gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client" Then
            dic.add("DOD_IBAN", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "DOD_IBAN")), , True)
            dic.add("DOD_AGENCE", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "DOD_AGENCE")).Trim, , True)
            dic.add("BQE_BIC", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "BQE_BIC")), , True)
            dic.add("DEST_CODE", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "DEST_CODE")), , True)
        Else
            dic.add("DOD_IBAN", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_IBAN")), , True)
            dic.add("DOD_AGENCE", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_AGENCE")).Trim, , True)
            dic.add("BQE_BIC", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DD_BQE_BIC")), , True)
            dic.add("DEST_CODE", strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "DEST_CODE")), , True)
        End If

        gListeRequetesInsertDomiciliations.Add(dic)
        Return True

    End Function


    '*******************************************************
    '' Fonction de test de l'existence du représantant légal de 
    '' la dom rep, de l'attribut bénéfifaire effectif et de leurs 
    '' dates respectives
    '*******************************************************
    Private Function Test_et_Inser_Req_Rep_SDD(ByVal strTypeImportPP As String, _
                                                 ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                                 ByVal strSQLRequeteRepComm As String, _
                                                 ByVal strDonneesEnregistrement() As String, _
                                                 ByRef strNomChampErreur As String, _
                                                 ByVal dataTableRecupCodeDomRep As DataTable) _
                                                                            As Boolean

        ' Representatives are handled only for the "Dest" import type. Any other type returns True
        ' and does nothing.
        If strTypeImportPP = "Dest" Then
            If gintNbreChampsBaseRep <> -1 AndAlso _
               Trim(strDonneesEnregistrement(gintIndiceChampsFichierRep)) <> "" Then
                'Test de l'existence dans la bdd

                Dim dataRowsResultatDomRep As DataRow()
                Dim strOrderBy As String
                Dim strSelectionChampsBase As String

                strOrderBy = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"
                ' An existing representative must match on all three fields: coordinate, first
                ' domiciliation field and representative.
                strSelectionChampsBase = gstrChampsBase(gintIndiceChampsBaseCoord) & _
                                     " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord).Replace("'", "''") & _
                                     "' AND " & _
                                     gstrChampsBase(gintIndiceChampsBaseDom) & _
                                     " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom).Replace("'", "''") & _
                                      "' AND " & _
                                     gstrChampsBase(gintIndiceChampsBaseRep) & _
                                     " = '" & strDonneesEnregistrement(gintIndiceChampsFichierRep).Replace("'", "''") & "'"
                ' A missing table counts as "not in the database", so the record goes on to the
                ' collection check.
                If dataTableRecupCodeDomRep IsNot Nothing Then
                    dataRowsResultatDomRep = dataTableRecupCodeDomRep.Select(strSelectionChampsBase, strOrderBy)
                Else
                    dataRowsResultatDomRep = Nothing
                End If
                If dataRowsResultatDomRep Is Nothing OrElse dataRowsResultatDomRep.Length = 0 Then
                    'test de l'existence dans la collection
                    Dim existsRep As Boolean = Rep_assoc_a_Dom_CollecRep_SDD(CollectionRequetesRep, _
                                                                     strDonneesEnregistrement(gintIndiceChampsFichierCoord), _
                                                                     strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1), _
                                                                     strDonneesEnregistrement(gintIndiceChampsFichierRep))
                    If Not existsRep Then
                        'on insère la requete d'ajout du représentant légal
                        If Not Inser_Requete_Rep(CollectionRequetesRep, _
                                               strSQLRequeteRepComm, _
                                               strDonneesEnregistrement, _
                                               strNomChampErreur) Then
                            Return False
                        End If
                    End If
                End If
            End If
        End If


        Return True

    End Function


    '**************************************************************************
    ' Fonction de test de l'existence du représantant dans la collection de
    ' requtes pour une coordonnées et dom données
    '**************************************************************************
    Private Function Rep_assoc_a_Dom_CollecRep_SDD(ByVal CollecRequetesRep As Specialized.ListDictionary, _
                                    ByVal strCode As String, _
                                    ByVal strDom As String, _
                                    ByVal strRep As String) _
                                                    As Boolean

        ' Three-level lookup: coordinate, then domiciliation, then representative. It is True only
        ' when all three keys are present.
        If CollecRequetesRep.Contains(strCode) Then
            Dim ListeDictDom As New Specialized.ListDictionary
            ListeDictDom = CollecRequetesRep(strCode)
            If ListeDictDom.Contains(strDom) Then
                'Test si le rep est dans la collec
                Dim listeDictRep As New Specialized.ListDictionary
                listeDictRep = ListeDictDom(strDom)
                If listeDictRep.Contains(strRep) Then
                    Return True
                End If
            End If
        End If
        Return False

    End Function


    '********************************************************************
    'Fonction d'ajout des requetes de création du bq à la liste des requetes
    'SDD
    '********************************************************************
    Private Function Inser_Requete_Rep(ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                                ByVal strSQLRequeteRepComm As String, _
                                                ByVal strDonneesEnregistrement() As String, _
                                                ByRef strNomChampErreur As String) _
                                                             As Boolean

        'Creer la requete de création du bénéficiaire
        Dim CollecRequetesDom As New Specialized.ListDictionary
        Dim CollecRequetesRep As New Specialized.ListDictionary

        Dim strSQLRequeteRep As String = ""

        ' The query is built first, so an invalid field fails the record even when an entry for it
        ' already exists.
        If Not CreeRequeteSQLRep_SDD(strSQLRequeteRep, _
                                strDonneesEnregistrement, _
                                strSQLRequeteRepComm, _
                                strNomChampErreur) Then
            Return False
        End If
        'on insére la requete de création du rep dans la collection
        'si elle n"existe pas déjà avec la coordo et la dom associés
        If Not CollectionRequetesRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
            CollecRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep).Trim(New Char() {CType(" ", Char)}), strSQLRequeteRep)
            CollecRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2).Trim(New Char() {CType(" ", Char)}), CollecRequetesRep)
            CollectionRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(New Char() {CType(" ", Char)}), CollecRequetesDom)
        Else
            'La coordonnées existe déjà
            'On commence par vérifier si la dom existe
            CollecRequetesDom = CollectionRequetesRep(strDonneesEnregistrement(gintIndiceChampsFichierCoord))
            If Not CollecRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) Then
                'la dom n'existe pas 
                'Ajouter la requete insert à la collecRequetesDom
                CollecRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRep)
                CollecRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2), CollecRequetesRep)
                CollectionRequetesRep(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetesDom
            Else
                'La dom existe déjà on test si le type-rep existe sans plus 
                CollecRequetesRep = CollecRequetesDom(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2))
                ' A representative already queued under the same coordinate and domiciliation is
                ' kept, and the new query is dropped with no error.
                If Not CollecRequetesRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRep)) Then
                    CollecRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRep)
                    CollecRequetesDom(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) = CollecRequetesRep
                    CollectionRequetesRep(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetesDom
                End If
            End If
        End If


        Return True

    End Function


    '***********************************************************
    'Fonction de création d'une requete de création d'un représentant
    '***********************************************************
    Private Function CreeRequeteSQLRep_SDD(ByRef strSQLRequeteRep As String, _
                                     ByVal strDonneesEnregistrement() As String, _
                                     ByVal strSQLRequeteRepComm As String, _
                                     ByRef strNomChampErreur As String) _
                                                     As Boolean

        ' Builds the representative values after strSQLRequeteRepComm. The result is left open,
        ' ending in ", ", with no closing parenthesis.
        Dim indexChamps As Integer

        Dim verifOK As Boolean
        Dim bitCocheFlag As Boolean
        Dim verifNobdd As Boolean
        Dim intLengthBase As Integer

        'Valeur de gstrIndiceChampsAuto ... 
        'Valeur Vide --> pas de flag
        'Valeur 0 --> flag dans le fichier
        'Valeur -1 --> flag dans l'interface

        If (gintIndiceChampsFichierAuto <> "-1") AndAlso _
        strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "-1" Then
            bitCocheFlag = True
        ElseIf gintIndiceChampsFichierAuto = "-1" OrElse _
        strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "0" OrElse _
        strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "" Then
            bitCocheFlag = False
        Else
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierAuto)
            Return False
        End If

        strSQLRequeteRep = strSQLRequeteRepComm

        ' Flag set: every representative field is written.
        If bitCocheFlag Then
            For indexChamps = gintIndiceChampsFichierRep _
            To gintIndiceChampsFichierRep + gintNbreChampsFichierRep - 1
                Dim strDonneesEnCours As String = strDonneesEnregistrement(indexChamps).Trim(New Char() {CType(" ", Char)})
                'Recuperer le nom du champs de la base associé au champ du fichier d'import
                Dim strNomChampBase As String = gstrChampsFichier(indexChamps)
                Dim strChampsBase As String = ""

                'On commence par verifier s'il existe une correspondance entre 
                'le nom du champs fichier et celui du champs base
                If Not (Verif_Validite_Donnees_SDD(strNomChampBase, strDonneesEnCours)) Then
                    strNomChampErreur = strNomChampBase
                    Return False
                End If
                ' Only strChampsBase is used below, to detect date fields ("dt").
                Recup_Info_Champ_SDD(strNomChampBase, verifOK, verifNobdd, strChampsBase, intLengthBase)

                ' Empty values become one space here, so the date test on the next lines checks
                ' for " " and writes NULL instead.
                If strDonneesEnCours = "" Then
                    strDonneesEnCours = " "
                End If

                'dans le cas d'un champs de type DateTime avec une valeur vide, on insere NULL
                If strChampsBase = "dt" AndAlso strDonneesEnCours = " " Then
                    'on insert NULL
                    strSQLRequeteRep = strSQLRequeteRep & "NULL, "
                Else
                    'on insert la valeur
                    strSQLRequeteRep = strSQLRequeteRep & "'" & strDonneesEnCours.Replace("'", "''") & "', "
                End If

            Next
        ElseIf gintIndiceChampsFichierAuto <> "-1" AndAlso _
           (strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "0" Or _
           strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "") Then
            'au cas ou 0 est mis dans le fichier d'import le flag =0*

            For indexChamps = gintIndiceChampsFichierRep _
            To gintIndiceChampsFichierAuto - 1

                Dim strDonneesEnCours As String = strDonneesEnregistrement(indexChamps).Trim(New Char() {CType(" ", Char)})
                'Recuperer le nom du champs de la base associé au champ du fichier d'import
                Dim strNomChampBase As String = gstrChampsFichier(indexChamps)

                'On commence par verifier s'il existe une correspondance entre 
                'le nom du champs fichier et celui du champs base
                If Not (Verif_Validite_Donnees_SDD(strNomChampBase, strDonneesEnCours)) Then
                    strNomChampErreur = strNomChampBase
                    Return False
                End If
                If strDonneesEnCours = "" Then
                    strSQLRequeteRep = strSQLRequeteRep & "NULL, "
                Else
                    strSQLRequeteRep = strSQLRequeteRep & "'" & strDonneesEnCours.Replace("'", "''") & "', "
                End If

            Next

            ' Then the flag is written as '0', and the five columns after it are set to NULL. The
            ' count must match the columns that follow the flag in the target table.
            strSQLRequeteRep = strSQLRequeteRep & " '0', NULL, NULL, NULL, NULL, NULL, "
        Else

            ' Flag not mapped: every representative field is written, and an empty value becomes
            ' one space, dates included.
            For indexChamps = gintIndiceChampsFichierRep _
            To gintIndiceChampsFichierRep + gintNbreChampsFichierRep - 1
                Dim strDonneesEnCours As String = strDonneesEnregistrement(indexChamps).Trim(New Char() {CType(" ", Char)})
                'Recuperer le nom du champs de la base associé au champ du fichier d'import
                Dim strNomChampBase As String = gstrChampsFichier(indexChamps)

                'On commence par verifier s'il existe une correspondance entre 
                'le nom du champs fichier et celui du champs base
                If Not (Verif_Validite_Donnees_SDD(strNomChampBase, strDonneesEnCours)) Then
                    strNomChampErreur = strNomChampBase
                    Return False
                End If

                If strDonneesEnCours = "" Then
                    strDonneesEnCours = " "
                End If
                strSQLRequeteRep = strSQLRequeteRep & "'" & strDonneesEnCours.Replace("'", "''") & "', "
            Next
        End If

        Return True

    End Function


    '********************************************************************
    'Fonction d'ajout des requetes de création du bq à la liste des requetes
    'SDD
    '********************************************************************
    Private Function Inser_Requete_Rep_SDD(ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                                ByVal strSQLRequeteRepComm As String, _
                                                ByVal strDonneesEnregistrement() As String, _
                                                ByRef strNomChampErreur As String) _
                                                             As Boolean

        'Creer la requete de création du bénéficiaire
        Dim CollecRequetesDom As New Specialized.ListDictionary
        ' Same tree as Inser_Requete_Rep. The difference is that a representative already queued
        ' under the same coordinate and domiciliation is an error here, not ignored.
        Dim CollecRequetesRep As New Specialized.ListDictionary

        Dim strSQLRequeteRep As String = ""

        If Not CreeRequeteSQLRep_SDD(strSQLRequeteRep, _
                                strDonneesEnregistrement, _
                                strSQLRequeteRepComm, _
                                strNomChampErreur) Then
            Return False
        End If
        'on insére la requete de création du rep dans la collection
        'si elle n"existe pas déjà avec la coordo et la dom associés
        If Not CollectionRequetesRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
            CollecRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep).Trim(New Char() {CType(" ", Char)}), strSQLRequeteRep)
            CollecRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2).Trim(New Char() {CType(" ", Char)}), CollecRequetesRep)
            CollectionRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(New Char() {CType(" ", Char)}), CollecRequetesDom)
        Else
            'La coordonnées existe déjà
            'On commence par vérifier si la dom existe
            CollecRequetesDom = CollectionRequetesRep(strDonneesEnregistrement(gintIndiceChampsFichierCoord))
            If Not CollecRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) Then
                'la dom n'existe pas 
                'Ajouter la requete insert à la collecRequetesDom
                CollecRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRep)
                CollecRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2), CollecRequetesRep)
                CollectionRequetesRep(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetesDom
            Else
                'La dom existe, on vérifie si on a déjà un rep pour ce type de RUM
                CollecRequetesRep = CollecRequetesDom(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2))
                ' Returns False with a fixed text in place of a field name, so the caller reports
                ' the duplicate as a field error.
                If CollecRequetesRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRep)) Then
                    strNomChampErreur = "collection de la fonction Ajoute_Requete_Rep"
                    Return False
                Else
                    CollecRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRep)
                    CollecRequetesDom(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) = CollecRequetesRep
                    CollectionRequetesRep(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetesDom
                End If
            End If
        End If


        Return True

    End Function


End Module
