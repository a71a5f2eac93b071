Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports TurboDLL.gestion_access_2007
Imports TurboDLL.GestionBDD
Imports TurboDLL.MessErreur
Imports TurboDLL.Outils_Nathalie

Partial Public Module import_SDD

#Region "Déclaration des variables"

#End Region

    Function Traite_Dest_SDD(ByVal strTypePP As String, ByVal strDonneesEnregistrement() As String,
                             ByVal dataTableRecupCodeDomSoc As DataTable, ByVal dataTableRecupCodeDomRep As DataTable,
                             ByVal dataTableRecupBqe As DataTable,
                             ByRef strSQLTransaction As String(), ByRef intNumRequete As Integer, ByRef CollectionRequetesDom As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesSoc As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesRep As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByVal intNumEnregCourant As Integer, ByRef strMessageErreur As String, ByVal objConnImp As OleDbConnection) As Boolean

        Dim Requete_Coord, RequeteDom, RequeteSoc, RequeteRep, RequeteBqe As String
        Dim strCritere As String
        Dim dataRowRecupCodeDom() As DataRow ' tableau contenant les données trouvés dans la table temporaire récupération code Dom
        ' On initialise le tri pour récupération du code coordonnée
        Dim strTriSQL As String = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"
        Dim intB As Integer
        Dim strMessageErreurFonction As String = ""

        Try
            ' Teste si l'ICS du prélèvement appartient bien à la société importée
            If Not Teste_ICS_Mandat(strDonneesEnregistrement, objConnImp) Then
                Throw New Exception("L'ICS du prélèvement n'est pas rattaché à la société en cours")
            End If

            Requete_Coord = ""
            RequeteDom = ""
            RequeteSoc = ""
            RequeteRep = ""
            RequeteBqe = ""

            ' Requete d'insert des coordonnées
            Requete_Coord = "INSERT INTO " & gstrNomTableCoord & " (" & gstrChampsBase(gintIndiceChampsBaseCoord)
            For intB = gintIndiceChampsBaseCoord + 1 To gintIndiceChampsBaseCoord + gintNbreChampsBaseCoord - 1
                Requete_Coord = Requete_Coord & ", " & gstrChampsBase(intB)
            Next intB
            Requete_Coord = Requete_Coord & ") VALUES ("

            ' Requete d'insert des domiciliations
            RequeteDom = "INSERT INTO " & gstrNomTableDom & " (" & gstrChampsBase(gintIndiceChampsBaseDom)
            For intB = gintIndiceChampsBaseDom + 1 To gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1
                RequeteDom = RequeteDom & ", " & gstrChampsBase(intB)
            Next intB
            RequeteDom = RequeteDom & ", " & gstrChampId & ", " & gstrChampIdBqe & ") VALUES ("

            ' Requete d'insert des représentants
            If gintNbreChampsBaseRep <> -1 Then
                If strTypePP = "Dest" Then
                    RequeteRep = "INSERT INTO " & gstrNomTableRep & " (" & gstrChampsBase(gintIndiceChampsBaseRep)
                    For intB = gintIndiceChampsBaseRep + 1 To gintIndiceChampsBaseRep + gintNbreChampsBaseRep - 1
                        RequeteRep = RequeteRep & ", " & gstrChampsBase(intB)
                    Next intB
                    RequeteRep = RequeteRep & ", ID_MANDAT"
                Else
                    RequeteRep = "INSERT INTO " & gstrNomTableRep & " (" & gstrChampsBaseRem(gintIndiceChampsBaseRep)
                    For intB = gintIndiceChampsBaseRep + 1 To gintIndiceChampsBaseRep + gintNbreChampsBaseRep - 1
                        RequeteRep = RequeteRep & ", " & gstrChampsBaseRem(intB)
                    Next intB
                End If

                RequeteRep = RequeteRep & ", " & gstrChampId & ", " & gstrChampIdDom & ") VALUES ("
            End If

            ' Requete d'insert des sociétés
            RequeteSoc = "INSERT INTO " & gstrNomTableSoc & " (" & "SOC_CODE, " & gstrChampId & ") VALUES ("

            ' Requete d'insert des banques
            If gintNbreChampsBaseBqe <> -1 Then
                RequeteBqe = "INSERT INTO " & gstrNomTableBqe & " (" & gstrChampsBase(gintIndiceChampsBaseBqe)
                For intB = gintIndiceChampsBaseBqe + 1 To gintIndiceChampsBaseBqe + gintNbreChampsBaseBqe - 1
                    RequeteBqe = RequeteBqe & ", " & gstrChampsBase(intB)
                Next intB
                RequeteBqe = RequeteBqe & ") VALUES ("
            End If

            ' Tri pour la méthode "Select" des tableau de données
            strCritere = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord).Replace("'", "''") & "'"
            ' Récupération du code coordonnée s'il existe, et remplissage de la table temporaire récupération code domiciliation
            ' Un select est fait avec le tableau récupcodecoord
            dataRowRecupCodeDom = dataTableRecupCodeDomSoc.Select(strCritere, strTriSQL)

            ' Si la coordonnée testée existe déjà dans la base, on va créer une requête d'insert de la domiciliation
            If dataRowRecupCodeDom IsNot Nothing AndAlso dataRowRecupCodeDom.Length <> 0 Then
                gstrMessageRapport = "Coordonnée déjà insérée"

                ' On insert une domiciliation recherchée par rapport à ses code coord et dom
                strCritere = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord).Replace("'", "''") & "' AND " _
                    & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "' AND " _
                    & "SOC_CODE = '" & gstrNumSocImp & "'"
                dataRowRecupCodeDom = dataTableRecupCodeDomSoc.Select(strCritere, strTriSQL)

                ' On test s'il n'y a pas de données résultat
                ' Dans ce cas, il faut créer une requête d'Insert de la domiciliation
                If dataRowRecupCodeDom Is Nothing OrElse dataRowRecupCodeDom.Length = 0 Then
                    ' On vérifie si cette dom n'est pas déjà dans la requête
                    If Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord),
                    strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) Then
                        ' 2 cas possible de coordonnée déjà insert dans la collection :
                        ' 1) on a déjà inséré la coordonnée et la domiciliation associée, on test chaque dom associée à la coord
                        ' 2) on a déjà inséré la coordonnée en base mais on ajoute une dom dans la requête dom, on recherche juste la coord dans le datatable DataTableRecupCodeDom, on s'assure que l'insert est strictement correct en le recherchant dans la table temporaire récup code domiciliation
                        If CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                            strCritere = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord).Replace("'", "''") & "' AND " _
                                & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "'"
                            dataRowRecupCodeDom = dataTableRecupCodeDomSoc.Select(strCritere, strTriSQL)

                            ' On test s'il n'y a pas de données résultat, si aucune donnée n'est trouvée, on peut insert cette dom
                            ' On a déjà inséré la coordonnée en base mais on ajoute 1 dom dans la requête Dom
                            If dataRowRecupCodeDom Is Nothing OrElse dataRowRecupCodeDom.Length = 0 Then
                                If Not Ajoute_Requete_Dom_SDD(CollectionRequetesDom, RequeteDom, strDonneesEnregistrement, strMessageErreurFonction) Then
                                    Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
                                End If
                            End If

                        Else
                            ' A t'on déjà créé une requête pour cette coordonnée ?
                            ' Si oui, il faut ajouter une requête d'insert sans importer la coordonnée en base
                            ' On a déjà inséré la coordonnée en base et créé une requête insert de création de domiciliation
                            strCritere = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord).Replace("'", "''") & "' AND SOC_CODE = '" & gstrNumSocImp & "'"
                            dataRowRecupCodeDom = dataTableRecupCodeDomSoc.Select(strCritere, strTriSQL)

                            If dataRowRecupCodeDom IsNot Nothing AndAlso dataRowRecupCodeDom.Length <> 0 Then
                                If Not Inser_Requete_Dom_SDD(CollectionRequetesDom, RequeteDom, strDonneesEnregistrement, strMessageErreurFonction) Then
                                    Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
                                End If

                            Else
                                If Not CollectionRequetesSoc.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                                    Inser_Requete_Soc(CollectionRequetesSoc, RequeteSoc, strDonneesEnregistrement)
                                End If
                                strCritere = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord).Replace("'", "''") & "' AND " _
                                                & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1) & "'"
                                dataRowRecupCodeDom = dataTableRecupCodeDomSoc.Select(strCritere, strTriSQL)

                                If dataRowRecupCodeDom Is Nothing OrElse dataRowRecupCodeDom.Length = 0 Then
                                    If Not Inser_Requete_Dom(CollectionRequetesDom, RequeteDom, strDonneesEnregistrement, strMessageErreurFonction) Then
                                        Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If

            Else
                ' Coordonnée non insérée en base
                ' On check si on a déjà créé une requête insert pour cette coordonnée ou non
                If Not CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                    ' On ne créé pas une domiciliation pour plusieurs rib identiques
                    If Not Inser_Requete_Coord_SDD(strSQLTransaction, Requete_Coord, strDonneesEnregistrement, intNumRequete, strMessageErreurFonction) Then
                        Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
                    Else
                        ' On crée aussi la requête insert dom
                        If Not Inser_Requete_Dom_SDD(CollectionRequetesDom, RequeteDom, strDonneesEnregistrement, strMessageErreurFonction) Then
                            Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
                        Else
                            ' On créé la requête d'insert des sociétés 
                            Inser_Requete_Soc(CollectionRequetesSoc, RequeteSoc, strDonneesEnregistrement)

                            ' On incrémente le numéro de requete
                            intNumRequete += 1
                        End If
                    End If

                Else
                    ' Si on a déjà une requete coordonnées pour la coordonnée, on verifie juste qu'il y est bien une requete domiciliation pour la coord
                    ' On vérifie si cette dom n'est pas déjà dans la requête
                    If Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord),
                            strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1)) Then

                        ' Vu qu'une requete pour la coordonnée existe déjà, on passe ici.
                        ' On recherche déjà si elle n'est pas présente en base en faisant recherche dans la table temporaire de récupération des codes domiciliation
                        If Not Ajoute_Requete_Dom_SDD(CollectionRequetesDom, RequeteDom, strDonneesEnregistrement, strMessageErreurFonction) Then
                            Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
                        End If
                    End If
                End If
            End If

            ' Si on n'est pas déjà arrivé sur une erreur préalable, on continue
            ' Ajout des requetes insert représentant si besoin
            If Not Test_et_Inser_Req_Rep_SDD(strTypePP, CollectionRequetesRep, RequeteRep, strDonneesEnregistrement, strMessageErreurFonction, dataTableRecupCodeDomRep) Then
                Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
            End If

            ' Ajout de la requete insert banque si besoin
            If Not Test_et_Inser_Req_Bqe(CollectionRequetesBqe, RequeteBqe, strDonneesEnregistrement, strMessageErreurFonction, dataTableRecupBqe) Then
                Throw New Exception(MessageErreur(1009, strMessageErreurFonction, CStr(intNumEnregCourant + 2)))
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Traite_Dest_SDD : " & ex.Message
            Return False

        End Try
    End Function

    Private Function Teste_ICS_Mandat(strDonneesEnregistrement As String(), objConnImp As OleDbConnection) As Boolean

        Dim strICS As String = String.Empty
        If gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client" Then
            ' Sélection de l'ICS dans le mandat
            strICS = strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "MANDAT_ICS")).Trim
        Else
            ' Sélection de l'ICS dans le mandat
            strICS = strDonneesEnregistrement(Array.IndexOf(gstrChampsFichierRem, "MANDAT_ICS")).Trim
        End If

        If Not gListeICSSocieteEnCours.Contains(strICS) Then
            ' On créé un log d'erreur
            addInformationRapport("L'ICS " & strICS & " n'est pas rattaché à la société en cours, le prélèvement n'a pas pu être inséré")
            Return False
        End If

        Return True

    End Function

    Function Integre_Donnees_SDD(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByRef strSQLTransaction As String(), ByRef CollectionRequetesDom As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesSoc As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesRep As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesRem As System.Collections.Specialized.ListDictionary, ByRef CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByRef intEnrCoordCrees As Integer, ByRef intEnrDomCrees As Integer, ByRef intEnrSocCrees As Integer, ByRef intEnrRepCrees As Integer, ByRef intEnrRemCrees As Integer, ByRef intEnrBqeCrees As Integer, ByRef strMessageErreur As String) As Boolean
        Try
            If strSQLTransaction IsNot Nothing AndAlso strSQLTransaction.Length <> 0 Then
                ' Integration des coordonnées
                If strSQLTransaction IsNot Nothing AndAlso strSQLTransaction.Length <> 0 Then
                    intEnrCoordCrees = ExecuterTransaction(strSQLTransaction, objConnImp, Nothing, False)
                End If
            End If

            'Integration des données de la table banque
            If Not Integre_Donnees_Banque(strDonneesEnregistrement, objConnImp, CollectionRequetesBqe, intEnrBqeCrees, strMessageErreur) Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            'Integration des données de la table domicialiation
            If Not Integre_Donnees_Dom(strDonneesEnregistrement, objConnImp, CollectionRequetesDom, intEnrDomCrees, strMessageErreur) Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            'Integration des données de la table société
            If Not Integre_Donnees_Soc(strDonneesEnregistrement, objConnImp, CollectionRequetesSoc, intEnrSocCrees, strMessageErreur) Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            'Integration des données de la table représentant
            If Not Integre_Donnees_Rep(strDonneesEnregistrement, objConnImp, CollectionRequetesRep, intEnrRepCrees, strMessageErreur) Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            'Integration des données de la table remettant
            If Not Integre_Donnees_Rem(strDonneesEnregistrement, objConnImp, CollectionRequetesRem, intEnrRemCrees, strMessageErreur) Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_SDD : " & ex.Message
            Return False
        End Try
    End Function

    Private Function Integre_Donnees_Banque(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByVal CollectionRequetesBqe As System.Collections.Specialized.ListDictionary, ByRef intEnrBqeCrees As Integer, ByRef strMessageErreur As String) As Boolean

        Dim intNbreTotalRequetesBqeCrees As Integer
        Dim intNbreRequetesBqeATraiter As Integer
        Dim strTabBanque As String()
        Dim dictBqeEntree As DictionaryEntry

        Try

            ' Integration des données des destinataires
            If CollectionRequetesBqe.Count <> 0 Then
                strTabBanque = Nothing

                intNbreTotalRequetesBqeCrees = 0
                intNbreRequetesBqeATraiter = 0

                ' Pour chaque banque (coordonnee de domiciliation), on verifie si un code coord existe deja, et on insert une requête banque si besoin.
                For Each dictBqeEntree In CollectionRequetesBqe
                    ReDim Preserve strTabBanque(intNbreRequetesBqeATraiter)
                    strTabBanque(intNbreTotalRequetesBqeCrees) = dictBqeEntree.Value
                    intNbreTotalRequetesBqeCrees += 1
                    intNbreRequetesBqeATraiter = intNbreTotalRequetesBqeCrees
                Next

                intEnrBqeCrees = ExecuterTransaction(strTabBanque, objConnImp, Nothing, False)
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Banque : " & ex.Message
            Return False
        End Try

    End Function

    Private Function Integre_Donnees_Dom(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByVal CollectionRequetesDom As System.Collections.Specialized.ListDictionary, ByRef intEnrDomCrees As Integer, ByRef strMessageErreur As String) As Boolean

        Try
            Dim reqbdom As CLSRequeteInsert
            Dim listeRequetes As List(Of String) = New List(Of String)
            Dim donneesDest As DataTable
            Dim donneesBic As DataTable
            Dim indiceDestCode As Integer = 0
            Dim indiceBqeID As Integer = 0
            Dim succesParsageEntier As Boolean

            For Each reqbdom In gListeRequetesInsertDomiciliations

                donneesDest = RecupererDonneesBase("SELECT ID_DEST, DEST_CODE FROM DESTINATAIRE WHERE DEST_CODE = " & reqbdom.dicPaireClesValeurs("DEST_CODE") & ";", objConnImp)
                ' Récupération de la banque associée
                donneesBic = RecupererDonneesBase("SELECT ID_BANQUE, BQE_BIC FROM BANQUE WHERE  BQE_BIC = " & reqbdom.dicPaireClesValeurs("BQE_BIC"), objConnImp)
                indiceDestCode = -1
                indiceBqeID = -1
                succesParsageEntier = True

                If Not IsNothing(donneesDest) AndAlso donneesDest.Rows.Count > 0 Then
                    If Not Integer.TryParse(donneesDest.Rows(0)("ID_DEST").ToString(), indiceDestCode) Then
                        succesParsageEntier = False
                    End If
                End If

                If Not IsNothing(donneesBic) AndAlso donneesBic.Rows.Count > 0 Then
                    If Not Integer.TryParse(donneesBic.Rows(0)("ID_BANQUE").ToString(), indiceBqeID) Then
                        succesParsageEntier = False
                    End If
                End If


                If succesParsageEntier AndAlso indiceDestCode <> -1 AndAlso indiceBqeID <> -1 Then
                    reqbdom.add("ID_DEST", indiceDestCode.ToString(), 0, True, "", False)
                    reqbdom.add("ID_BANQUE", indiceBqeID.ToString(), 0, True, "", False)

                    ' suppression de données inutiles
                    reqbdom.remove("BQE_BIC")
                    reqbdom.remove("DEST_CODE")

                    listeRequetes.Add(reqbdom.ToRequeteString(False, False))
                End If

            Next

            intEnrDomCrees = ExecuterTransaction(listeRequetes.ToArray, objConnImp, Nothing, False)

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Dom : " & ex.Message
            Return False
        End Try

    End Function

    Private Function Integre_Donnees_Rep(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByVal CollectionRequetesRep As System.Collections.Specialized.ListDictionary, ByRef intEnrRepCrees As Integer, ByRef strMessageErreur As String) As Boolean

        Try

            ' Integration des données des destinataires
            If CollectionRequetesRep.Count <> 0 Then

                Dim strTabRepresentants As String() = Nothing
                Dim intNbreTotalRequetesRepCrees As Integer = 0
                Dim intNbreRequetesRepATraiter As Integer = 0
                Dim dvRecupCodeCoord As DataView
                Dim dvRecupCodeDom As DataView
                Dim dicEntreeCollRep As DictionaryEntry

                'DataView pour connaître l'Id d'un code donné
                dvRecupCodeCoord = Recuperer_DataView("SELECT " & gstrChampId & ", " & gstrChampsBase(gintIndiceChampsBaseCoord) _
                                                                   & " FROM " & gstrNomTableCoord & ";", gstrNomTableCoord, objConnImp)
                dvRecupCodeCoord.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)

                ' Pour chaque représentant (et code coord), pour chaque mandat associé, on verifie si un code coord et/ou un code dom existe deja, et on insert une requête représentant si besoin.
                For Each dicEntreeCollRep In CollectionRequetesRep
                    Dim listElementsMandat As New Specialized.ListDictionary
                    Dim indexRecupCodeCoord As Integer = -1
                    Dim lngIdCoord As Long
                    Dim strIdCoord As String
                    Dim indexRecupCodeDom As Integer

                    ' on vérifie que la coordonnée existe (elle doit exister)
                    listElementsMandat = dicEntreeCollRep.Value
                    ' Obtient l'ID de code coord
                    indexRecupCodeCoord = dvRecupCodeCoord.Find(dicEntreeCollRep.Key)
                    If indexRecupCodeCoord <> -1 Then
                        ' on connait déjà l'id du code coord.

                        ' Création du DataView pour vérifier l'existence des mandats
                        lngIdCoord = dvRecupCodeCoord.Item(indexRecupCodeCoord).Row(gstrChampId)
                        strIdCoord = lngIdCoord.ToString()

                        ' vérifie chaque représentant par rapport aux mandats associés
                        dvRecupCodeDom = Recuperer_DataView("SELECT " & gstrChampIdDom & ", " & gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 2) _
                                                              & " FROM " & gstrNomTableDom _
                                                              & " WHERE " & gstrNomTableDom & "." & gstrChampId & "=" & strIdCoord & ";", gstrNomTableDom, objConnImp)

                        dvRecupCodeDom.Sort = gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 2) 'Tri sur le code dom

                        ' Vérifie la présence du mandat pour le représentant
                        Dim dicEntreeCollMandat As DictionaryEntry
                        For Each dicEntreeCollMandat In listElementsMandat
                            ' verifie le mandat, sa coordonnée et ajoute le représentant si nécessaire
                            indexRecupCodeDom = dvRecupCodeDom.Find(dicEntreeCollMandat.Key)

                            If indexRecupCodeDom <> -1 Then
                                ' Vérifie les destinataires associés au mandat donné

                                ' récupération de l'id du mandat associé à la requete
                                Dim lngIdDom As Long
                                Dim strIdDom As String
                                lngIdDom = dvRecupCodeDom.Item(indexRecupCodeDom).Row(gstrChampIdDom)
                                strIdDom = lngIdDom.ToString()

                                Dim dicDestinataire As DictionaryEntry
                                For Each dicDestinataire In CType(dicEntreeCollMandat.Value, Specialized.ListDictionary)
                                    ' insertion du représentant
                                    Dim lngIdMandat As Integer = -1
                                    If gListeMandatsAvecId.ContainsKey(strIdDom) Then
                                        lngIdMandat = gListeMandatsAvecId.Item(strIdDom)

                                    Else
                                        ' log d'erreur
                                        wLog("Le mandat de dod code " & strIdDom & " n'a pas été trouvé en base")
                                        Continue For
                                    End If

                                    ReDim Preserve strTabRepresentants(intNbreRequetesRepATraiter)

                                    strTabRepresentants(intNbreTotalRequetesRepCrees) = dicDestinataire.Value & "'" & lngIdMandat & "','" & strIdCoord & "', '" & strIdDom & "');"
                                    wLog(strTabRepresentants(intNbreTotalRequetesRepCrees))
                                    intNbreTotalRequetesRepCrees += 1
                                    intNbreRequetesRepATraiter = intNbreTotalRequetesRepCrees
                                Next
                            End If
                        Next
                    End If
                Next

                If strTabRepresentants IsNot Nothing Then
                    intEnrRepCrees = ExecuterTransaction(strTabRepresentants, objConnImp, Nothing, False)
                End If

            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Rep : " & ex.Message
            Return False
        End Try

    End Function

    Private Function Integre_Donnees_Soc(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection, ByVal CollectionRequetesSoc As System.Collections.Specialized.ListDictionary, ByRef intEnrSocCrees As Integer, ByRef strMessageErreur As String) As Boolean

        Try

            ' Integration des données des sociétés
            If CollectionRequetesSoc.Count <> 0 Then

                Dim strTabSociete As String() = Nothing
                Dim intNbreTotalRequetesSocCrees As Integer = 0
                Dim intNbreRequetesSocATraiter As Integer = 0
                Dim dvRecupCodeCoord As DataView
                Dim objDictionaryEntry As DictionaryEntry
                Dim intIndexRecupCodeCoord As Integer
                Dim strIdCoord As String

                ' Requete de recherche de l'Id des coord, dans la requete de vérification de l'existence des coordonnées
                dvRecupCodeCoord = Recuperer_DataView("SELECT " & gstrChampId & ", " & gstrChampsBase(gintIndiceChampsBaseCoord) _
                                                                   & " FROM " & gstrNomTableCoord & ";", gstrNomTableCoord, objConnImp)

                dvRecupCodeCoord.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)

                ' Pour chaque coordonnée de la société, on verifie si un code coord existe, et on ajoute une société si besoin.
                For Each objDictionaryEntry In CollectionRequetesSoc

                    intIndexRecupCodeCoord = -1
                    strIdCoord = Nothing
                    intIndexRecupCodeCoord = dvRecupCodeCoord.Find(objDictionaryEntry.Key)
                    If intIndexRecupCodeCoord <> -1 Then
                        ' On connait déjà l'id du code coord
                        Dim lngIdCoord As Long

                        ' Création du DataView pour vérifier l'existence des coord
                        lngIdCoord = dvRecupCodeCoord.Item(intIndexRecupCodeCoord).Row(gstrChampId)
                        strIdCoord = lngIdCoord.ToString()
                        ' verification de l'existence de la relation société/destinataire avant insertion

                        strIdCoord = "'" & strIdCoord & "');"

                        Dim dsVerifSociete As DataSet
                        dsVerifSociete = Recup_Donnees_Base("SELECT * FROM SOCIETE_DESTINATAIRE" _
                                                      & " WHERE SOC_CODE = " & gstrNumSocImp _
                                                      & " AND ID_DEST = " & lngIdCoord.ToString().Trim("'"c),
                                                                            gstrNomTableSoc, objConnImp)
                        For Each tableSociete As DataTable In dsVerifSociete.Tables()
                            If tableSociete Is Nothing OrElse tableSociete.Rows.Count = 0 Then
                                ' insert de la requete pour la société
                                ReDim Preserve strTabSociete(intNbreRequetesSocATraiter)
                                strTabSociete(intNbreTotalRequetesSocCrees) = objDictionaryEntry.Value & strIdCoord
                                intNbreTotalRequetesSocCrees += 1
                                intNbreRequetesSocATraiter = intNbreTotalRequetesSocCrees
                            End If
                        Next 'table société
                    End If
                Next

                If strTabSociete IsNot Nothing Then
                    intEnrSocCrees = ExecuterTransaction(strTabSociete, objConnImp, Nothing, False)
                End If

            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Soc : " & ex.Message
            Return False
        End Try

    End Function
End Module
