Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Partial Module DebitDirect

    '''<summary>
    ''' Crée ou retourne le mandat, la domiciliation si elle existe dans la base sdd
    ''' </summary>
    ''' <param name="strMessageErreur">Le message à afficher en sortie de la fonction si erreur</param>
    ''' <param name="blnIsErreurPresente">Détermine s'il existe des erreurs sur ce destinataire</param>
    ''' <returns>l'id du mandat créé/trouvé</returns>
    ''' <remarks>Les codes de retours:
    ''' > 0 -> Créer le mandat
    ''' = 0 -> Ne pas créer le mandat (exemple un précédent mandat a déjà été trouvé pour le même tiers créancier)
    ''' = -1 -> Erreur 
    ''' = -2 -> On ne peut pas déterminer le mandat à créer, du fait que plusieurs comptes sont associés au dest (généralement un problème de configuration de la base ou du groupe de dest)
    ''' </remarks>
     Private Function SEPAConvCreerMandat(ByVal intIdDESTNouvBasePP As Integer, ByRef intIdCompteNouvBase As Integer, ByVal lstSocieteDest As List(Of DataRowView), ByRef dvMandats As DataView, ByRef dvDomiciliationDestinataire As DataView, ByRef dvSocieteDestinataire As DataView,
                                          ByRef dvRepere As DataView, ByRef intIdComptefAncBase As Integer, ByVal ligneDest As DataRow, ByRef strMessageErreur As String, ByRef blnIsErreurPresente As Boolean, Optional ByVal blnConversionAvecNotionDeGroupe As Boolean = False) As Integer

        Dim strCodeSociete As String = Nothing
        Dim strReferenceMandat As String = Nothing
        Dim strRefFixe As String = Nothing
        Dim gclassEtat As clsGestionEtatMandat = clsGestionEtatMandat.getInstance
        Dim gclassRecurrence As New clsTypeMandat
        Dim intIdNouvMandat As Integer = -1
        Dim bEcrasementLimiteDeMandat = False
        Dim intNbMandat = 0
        ' The INI value and its default are read as a day-first date whatever the current
        ' culture.
        Dim dateSignature As Date =
            Date.Parse(General.GBPEuroIni.LireINI("General", "DateFinMigration", "01/02/2017"), System.Globalization.CultureInfo.GetCultureInfo("fr-FR"))

        ' Dans cette liste on aura le nom des différents groupes associés (pour la migration avec groupe uniquement)
        Dim lstLibelleGroupe As New List(Of String)
        ' référence des differents groupes (pour la migration avec groupe uniquement)
        Dim lstReferenceGroupe As New List(Of String)
        ' Repère des groupes
        Dim lstRepere As New List(Of String)
        Dim strRequeteMandat As String = Nothing
        Dim objInfoMandatPP As CLSInformationsDestinataire

        If blnConversionAvecNotionDeGroupe = True Then
            Dim arrJoinRepereSociete As DataRowView()
            ' FindRows needs dvRepere sorted on the old-account key. Each matching row contributes
            ' one libellé, reference and repère at the same index.
            arrJoinRepereSociete = dvRepere.FindRows(intIdComptefAncBase)
            For Each drvJoin In arrJoinRepereSociete
                ' Group rows use the DEST_REF column, while the non-group path below reads
                ' DEST_REFERENCE.
                lstLibelleGroupe.Add(drvJoin.Row("DEST_LIBELLE"))
                lstReferenceGroupe.Add(drvJoin.Row("DEST_REF"))
                lstRepere.Add(drvJoin.Row("DEST_REPERE"))
            Next
        Else
            ' DBNull values become empty strings, so the reference generator always receives
            ' strings.
            lstLibelleGroupe.Add(IIf(IsDBNull(ligneDest.Item("DEST_LIBELLE")), "", ligneDest.Item("DEST_LIBELLE")))
            lstReferenceGroupe.Add(IIf(IsDBNull(ligneDest.Item("DEST_REFERENCE")), "", ligneDest.Item("DEST_REFERENCE")))
            lstRepere.Add(IIf(IsDBNull(ligneDest.Item("DEST_REPERE")), "", ligneDest.Item("DEST_REPERE")))
        End If


        ' On veut récupérer l'id de la société associée au dest.
        ' On commence par récupérer la société associée au dest.
        Dim drvSoc As DataRowView
        strCodeSociete = Nothing
        ' Only the first société matters here. If there is none, no mandate can be created and -1
        ' is returned.
        For Each drvSoc In dvSocieteDestinataire.FindRows(intIdDESTNouvBasePP)
            strCodeSociete = drvSoc("SOC_CODE")
            Exit For
        Next

        ' Si on ne trouve pas de société, on sort en erreur car on ne pourra pas créer le mandat
        If strCodeSociete Is Nothing Then Return -1

        ' Lorsqu'on cherche à créer un mandat a partir d'une domiciliation, on verifie une etape en amont qu'on ne vas pas
        ' creer plusieurs mandats sur une meme societe pour un meme tiers. Voici cette etape ici :

        ' Objectif de cette étape, déterminer l'ICS à utiliser pour la création du mandat.
        ' Règle :
        ' 1) On part sur l'association compte du tiers => Société SEPA
        ' En partant de cette association, on a aucune raison de trouver 2 déterminants
        Dim lstIcsSociete As New List(Of String)


        For Each drv As DataRowView In lstSocieteDest
            ' This overwrites the code found earlier. The lookup on dvSocieteDestinataire only
            ' checks that the destinataire has a société, while the société in each mandate comes
            ' from lstSocieteDest.
            strCodeSociete = drv("SOC_CODE")
            ' On identifie la liste des domiciliations associés a la société
            Dim lstDomiciliationSocieteTrie As New List(Of DataRowView)
            ' The in-memory lookup expects SOC_CODE as an integer, hence the conversion.
            For Each drvDomi As DataRowView In RecupererDonneesBaseMemoire(
                        {TransformeCInt(drv("SOC_CODE").ToString)}, {"SOC_CODE"}, ListeBDDMemoire.SE_SOC_DOMICILIATION)
                ' On identifie la liste des émetteurs utilisant cette domiciliation
                For Each drvEmet As DataRowView In RecupererDonneesBaseMemoire(
                            {drvDomi("DOS_CODE"), "SDD"}, {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                    ' lstIcsSociete is declared outside the société loop, so an ICS already taken
                    ' for one société is not repeated for another. The result is at most one
                    ' emitter row for each distinct ICS.
                    If Not IsEmpty(drvEmet("DOS_EMETTEUR")) AndAlso Not lstIcsSociete.Contains(drvEmet("DOS_EMETTEUR")) Then
                        lstIcsSociete.Add(drvEmet("DOS_EMETTEUR"))
                        lstDomiciliationSocieteTrie.Add(drvEmet)
                    End If
                Next
            Next

            ' On créé un mandat par émetteur utilisé avec la société
            For Each drvEmetSociete In lstDomiciliationSocieteTrie
                Dim intIterationCreerMandatAvecNotionDeGroupe As Integer = 1
                ' In group mode, one mandate pass runs per repère found for the old account.
                ' Otherwise, or with no repère, there is a single pass.
                If blnConversionAvecNotionDeGroupe = True Then
                    If lstRepere.Count > 0 Then
                        intIterationCreerMandatAvecNotionDeGroupe = lstRepere.Count
                    End If
                End If
                For intIndice = 1 To intIterationCreerMandatAvecNotionDeGroupe


                    '***** ETAPE 
                    ' Séléctionner la référence du mandat 
                    Dim blnE_RefMandatTrouveEnMemoir As Boolean = False
                    Dim r_strReferenceUtiliseePourSdd As String = String.Empty

                    ' Avant de lancer la requete d'insertion, on vérifie s'il existe déjà un mandat avec cette réf créée
                    ' Vois si la limite d'import a ete atteinte, si tu presentes une valeur Limite > 0 alors on n'importera
                    ' pas plus de cette limite (Exemple on créera pas à une trentaine de mandat
                    If intLimiteMandat > 0 AndAlso intNbMandatEnCours < 0 Then
                        ' The count covers every row of MANDAT in the SDD database, not only
                        ' migrated ones.
                        intNbMandatEnCours = TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", ListeModule.ModuleSEPADebitDirect.BDD)(0), 0)
                    End If
                    ' When the limit is reached, the caller gets 0 and intIdCompteNouvBase is set
                    ' to -1 as the signal that no mandate was created for this account.
                    If Not bEcrasementLimiteDeMandat AndAlso intLimiteMandat > 0 AndAlso intNbMandatEnCours >= intLimiteMandat Then
                        lstMessages.Add("Limite de nombre de mandats (" & intLimiteMandat & ") atteinte.")
                        bEcrasementLimiteDeMandat = True
                        intIdCompteNouvBase = -1
                        Return 0
                    End If

                    ' On recherche une réfence pour le mandat, lequel n'existe déjà pas
                    While blnE_RefMandatTrouveEnMemoir = False

                        If strReferenceMandat <> String.Empty Then
                            r_strReferenceUtiliseePourSdd = strReferenceMandat
                        End If

                        'Date du 08 mars 2014
                        ' On remplit une instance de la class InfoMandatPP avec les données dont on a besoin
                        ' pour calculer la référence mandat. Cette méthode rend compte d'un choix :
                        ' La référence mandat est propre au mandat mais calculée par des informations
                        ' liées à la domiciliation. Par conséquent, une fois le mandat créé, on ne
                        ' pourra plus le calculer faute de n'avoir que le résultat. Il nous faut
                        ' donc calculer de suite.
                        objInfoMandatPP = New CLSInformationsDestinataire With {
                            .Adresse = IIf(IsDBNull(ligneDest.Item("DEST_AD1")), "", ligneDest.Item("DEST_AD1")),
                            .CleRib = IIf(IsDBNull(ligneDest.Item("DOD_CLERIB")), "", ligneDest.Item("DOD_CLERIB")),
                            .Code = IIf(IsDBNull(ligneDest.Item("DEST_CODE")), "", ligneDest.Item("DEST_CODE")),
                            .CodeBanque = IIf(IsDBNull(ligneDest.Item("DOD_CB")), "", ligneDest.Item("DOD_CB")),
                            .CodeGuichet = IIf(IsDBNull(ligneDest.Item("DOD_CG")), "", ligneDest.Item("DOD_CG")),
                            .CodePostal = IIf(IsDBNull(ligneDest.Item("DEST_AD3")), "", ligneDest.Item("DEST_AD3")),
                            .Complement = IIf(IsDBNull(ligneDest.Item("DEST_AD2")), "", ligneDest.Item("DEST_AD2")),
                            .Domiciliation = IIf(IsDBNull(ligneDest.Item("DOD_AGENCE")), "", ligneDest.Item("DOD_AGENCE")),
                            .Mail = IIf(IsDBNull(ligneDest.Item("DEST_MAIL")), "", ligneDest.Item("DEST_MAIL")),
                            .NumeroCompte = IIf(IsDBNull(ligneDest.Item("DOD_COMPTE")), "", ligneDest.Item("DOD_COMPTE")),
                            .RaisonSociale = IIf(IsDBNull(ligneDest.Item("DEST_RS")), "", ligneDest.Item("DEST_RS")),
                            .Telephone = IIf(IsDBNull(ligneDest.Item("DEST_TEL")), "", ligneDest.Item("DEST_TEL")),
                            .Ville = IIf(IsDBNull(ligneDest.Item("DEST_AD4")), "", ligneDest.Item("DEST_AD4"))
                        }
                        ' La setter reconnait str si le mode groupe est actif en se basant uniquement sur le
                        ' type de données placé dedans.

                        objInfoMandatPP.IntituleGroupe = If(lstRepere.Count >= intIndice, lstRepere(intIndice - 1), "")
                        objInfoMandatPP.LibelleGroupe = If(lstLibelleGroupe.Count >= intIndice, lstLibelleGroupe(intIndice - 1), "")
                        objInfoMandatPP.ReferenceGroupe = If(lstReferenceGroupe.Count >= intIndice, lstReferenceGroupe(intIndice - 1), "")

                        'Pas en mode groupe, il faut remplir les informations de groupe vides
                        strReferenceMandat = SDDGenererReferenceMandat(False, Date.Now < dateSignature, objInfoMandatPP, True)
                        ' An empty reference cannot identify a mandate, so the whole destinataire
                        ' is reported with -2 and an error message.
                        If strReferenceMandat = String.Empty Then
                            strMessageErreur &= "Le mandat n'a pas pu être inséré car la référence calculée via le paramétrage est vide" & "|"
                            blnIsErreurPresente = True
                            Return -2
                        End If
                        strRefFixe = SDDGenererReferenceFixe(False, Date.Now < dateSignature, objInfoMandatPP, True)

                        If gListeReferencesMandatExistantes.Contains(strReferenceMandat) Then
                            ' Le mandat existe déjà, cela doit provenir d'un précédent mandat créé avec le même ICS mais
                            ' effectivement pas trouvé lors de notre recherche précédente.Par conséquent, cette situation
                            ' veut dire que nous n'avons pas vu que le mandat existe mais que malgré tout il a été généré
                            ' a partir des mêmes infos.
                            ' On logue cette erreur dans le message de retour
                            strMessageErreur &= "Le mandat n'a pas pu être inséré car la référence " & strReferenceMandat & " existe déjà" & "|"
                            blnIsErreurPresente = True
                            Return -2
                        Else
                            Dim dvRowMdt As DataRowView()
                            dvRowMdt = dvMandats.FindRows(strReferenceMandat)
                            If dvRowMdt.Length = 0 Then
                                blnE_RefMandatTrouveEnMemoir = True
                            End If
                        End If
                    End While


                    ''''''''''''''''''''''
                    ' CREATION DU MANDAT '
                    ''''''''''''''''''''''
                    Dim blnMandatDeSeconDest As Boolean = False
                    ' Si on est en mode groupe, on a pas le souci des autres lignes car tout est centralisé
                    ' Par contre si on est pas en mode groupe, on peut tomber sur le même dest sur une autre
                    ' ligne (auquel cas on ne veut pas créer un 2eme mandat).
                    ' Attention car cela peut être faux en pratique car on peut avoir le même dest et même compte
                    ' rattacheés à une seconde societe.
                    If gIntLastIdDestinataireConverti = intIdDESTNouvBasePP Then blnMandatDeSeconDest = True

                    ' On vérifie que l'on n'a pas déjà créé un mandat pour cette société (donc le même ICS)
                    ' Dans le cas où l'on a créé un mandat et qu'un autre compte est associé à la même société avec son propre ICS,
                    ' on peut avoir un autre mandat généré
                    Dim blnCreerMandat As Boolean = True
                    ' Creation is skipped when this ICS was already used, unless the last
                    ' destinataire converted is the current one. glisteICSDejaRenseignePourCeDest
                    ' is module-level, so it keeps its entries between calls.
                    If glisteICSDejaRenseignePourCeDest.Contains(drvEmetSociete("DOS_EMETTEUR").ToString) AndAlso blnMandatDeSeconDest = False Then
                        blnCreerMandat = False
                    End If

                    If blnCreerMandat = True Then
                        ' The ICS is recorded before the INSERT, so it counts as used for this
                        ' destinataire even if the insert later fails.
                        glisteICSDejaRenseignePourCeDest.Add(drvEmetSociete("DOS_EMETTEUR").ToString)
                        Dim requeteSQLInsertMandat As String = "INSERT INTO MANDAT ( " &
                            " SOC_CODE, " &
                            " MANDAT_REF, " &
                            " REFERENCE_FIXE, " &
                            " NUM_INCREMENT_CONVERSION, " &
                            " MANDAT_TYPE, " &
                            " ETAT_MANDAT, " &
                            " MANDAT_DATE_SIGN, " &
                            " MANDAT_FIRST, " &
                            " MANDAT_LAST_DATE_USE, " &
                            " MIGRATION, " &
                            " MIGRATION_EFFECTUEE, " &
                            " DOD_CODE, " &
                            " MANDAT_ICS" &
                            " ) VALUES ( '" &
                            Replace(strCodeSociete, "'", "''") & "', '" &
                            Replace(strReferenceMandat, "'", "''") & "', '" &
                            Replace(strRefFixe, "'", "''") & "', " &
                            gIntIncrementMandatConversionInterne & ", '" &
                            gclassRecurrence.Recurrent & "', '" &
                            gclassEtat.EtatMandat.FRST.Code & "', " &
                            FormaterDate(Date.Now, True) & ", " & "True" & ", " &
                            FormaterDate(Date.Now, True) & ", " &
                            CStr(Date.Now < dateSignature) & ", " & "False" & ", " &
                            intIdCompteNouvBase &
                            ", '" & Replace(drvEmetSociete("DOS_EMETTEUR").ToString, "'", "''") & "'" &
                            ");"
                        strRequeteMandat = requeteSQLInsertMandat
                        ' Incrementation bête comme du chou
                        intIdNouvMandat = intIndiceMandatCourant : intIndiceMandatCourant += 1
                        Dim ligneMandat As DataRow = dvMandats.Table.NewRow()
                        ligneMandat("ID_MANDAT") = intIdNouvMandat
                        ligneMandat("SOC_CODE") = strCodeSociete
                        ligneMandat("MANDAT_REF") = strReferenceMandat
                        ligneMandat("MANDAT_TYPE") = gclassRecurrence.Recurrent
                        ligneMandat("ETAT_MANDAT") = gclassEtat.EtatMandat.FRST.Code
                        ligneMandat("MANDAT_DATE_SIGN") = DateTime.Now
                        ligneMandat("MANDAT_FIRST") = True
                        ligneMandat("MANDAT_LAST_DATE_USE") = DateTime.Now
                        ligneMandat("MIGRATION") = Date.Now < dateSignature
                        ligneMandat("MIGRATION_EFFECTUEE") = False
                        ligneMandat("DOD_CODE") = intIdCompteNouvBase
                        ligneMandat("MANDAT_ICS") = drvEmetSociete("DOS_EMETTEUR").ToString
                        ' The new row must be added to dvMandats, because the reference search
                        ' above looks up MANDAT_REF in this view. Without it, a later pass could
                        ' pick the same reference. The row is added whether or not the INSERT is
                        ' accepted.
                        dvMandats.Table.Rows.Add(ligneMandat)

                        ' HISTORIQUE GENERATION DIRECT DU MANDAT
                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT " &
                                                                "(ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) " &
                                                                "VALUES ({0},'{1}','{2}',2)",
                                                                    intIdNouvMandat,
                                                                    Replace(gstrNomUtilisateurProfilEnCours, "'", "''"),
                                                                    "Création du mandat, état du mandat à -Première utilisation (FIRST)-"), ListeModule.ModuleSEPADebitDirect.BDD, True)

                        ' ENSUITE LE MANDAT ETANT DEJA CREER, ON AJOUTE SIGNATURE DONC ON EST DIRECTEMENT AU STADE FINAL (LE PLUS SOUVENT)
                        AddRequeteTransaction(String.Format("INSERT INTO HISTO_MANDAT " &
                                                                "(ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) " &
                                                                "VALUES ({0},'{1}','{2}',2)",
                                                                intIdNouvMandat,
                                                                Replace(gstrNomUtilisateurProfilEnCours, "'", "''"),
                                                                "Signature du mandat au " & Date.Now.ToShortDateString), ListeModule.ModuleSEPADebitDirect.BDD, True)

                        ' The reference joins gListeReferencesMandatExistantes only when the
                        ' INSERT is accepted. The history rows above are queued before this INSERT
                        ' and use the same intIdNouvMandat: when it is refused, the counter gives
                        ' the id back, as the destinataires' and banks' counters move only on an
                        ' accepted INSERT, and these rows are removed, lest they go to the next
                        ' mandate, which takes that id.
                        If AddRequeteTransaction(strRequeteMandat, ListeModule.ModuleSEPADebitDirect.BDD, True) Then
                            strMessageErreur &= "Mandat de référence " & strReferenceMandat & " correctement inséré" & "|"
                            gListeReferencesMandatExistantes.Add(strReferenceMandat)
                        Else
                            intIndiceMandatCourant -= 1
                            AddRequeteTransaction("DELETE FROM HISTO_MANDAT WHERE ID_MANDAT = @P1", ListeModule.ModuleSEPADebitDirect.BDD, True, , , New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@P1", intIdNouvMandat)})
                        End If
                        ' Contient tous les mandats créés pour le traitement COURANT de conversion. Une fois conversion établie
                        ' et donc finie, on vide la liste.
                        listeIdMandatGenereLorsDerniereMigration.Add(intIdNouvMandat)
                    End If
                    ' These counters advance on every pass that gets this far, including passes
                    ' where blnCreerMandat was False, so skipped ICS values still count towards
                    ' the limit.
                    intNbMandat += 1
                    ' Incrémenter le nombre de mandats créés pour savoir si mandat RECURRENT
                    intMandatsCreer += 1
                    intNbMandatEnCours += 1
                Next
            Next
        Next

        ' A positive id is returned only when exactly one pass ran. Two or more passes give -2 and
        ' mark the repère as incomplete. If no emitter was found, the initial -1 is returned. A
        ' single pass whose creation was skipped also returns -1.
        If intNbMandat > 1 Then
            intIdNouvMandat = -2
            mblnRepereIncomplet = True
        End If
        Return intIdNouvMandat
    End Function

    Private Function SEPAConvDESTINATAIRE(ByVal LigneDEST As DataRow, ByRef dvDestinataireSDD As DataView) As Integer
        Try
            ' On met le destinataire dans la base SDD
            Dim arrDESTINATAIRE As DataRowView() = dvDestinataireSDD.FindRows({TurboDLL.General.TransformeCStr(LigneDEST.Item("DEST_CODE"), False), TurboDLL.General.TransformeCStr(LigneDEST.Item("DEST_RS"), False)})

            ' Si le destinataire existe déjà
            If arrDESTINATAIRE.Length > 0 Then
                intDESTINATAIREsDejaPresent += 1
                Return CInt(arrDESTINATAIRE(0)("ID_DEST"))
            End If

            ' On créer le destinataire
            Dim strRequeteDestinataire As String = "INSERT INTO DESTINATAIRE ( " &
                                " DEST_CODE, " &
                                " DEST_RS, " &
                                " DEST_AD1, " &
                                " DEST_AD2, " &
                                " DEST_CODEPAYS, " &
                                " DEST_MAIL, " &
                                " DEST_REF " &
                                 " ) VALUES ( " &
                                    SEPARecupererDonneesLigne(LigneDEST, "DEST_CODE").ToString & ", " &
                                    SEPARecupererDonneesLigne(LigneDEST, "DEST_RS").ToString & ", " &
                                    SEPARecupererDonneesConcat(LigneDEST, "DEST_AD1", "DEST_AD2", "", "").ToString & ", " &
                                    SEPARecupererDonneesConcat(LigneDEST, "DEST_AD3", "DEST_AD4", "", "").ToString & ", " &
                                    SEPARecupererDonneesLigne(LigneDEST, "DEST_CODEPAYS").ToString & ", " &
                                    SEPARecupererDonneesLigne(LigneDEST, "DEST_MAIL").ToString & ", " &
                                    SEPARecupererDonneesLigne(LigneDEST, "DEST_REF").ToString &
                                 " ) ; "

            ' On insert
            If Not AddRequeteTransaction(strRequeteDestinataire, ListeModule.ModuleSEPADebitDirect.BDD, True) Then
                lstMessages.Add("ERREUR lors de la création du dest.")
                intDESTINATAIREsErrone += 1
                strDESTINATAIRE &= vbLf & vbLf & "ERREUR lors de la création du dest." & LigneDEST.Item("DEST_CODE").ToString
                Return 0
            End If
            intDESTINATAIREsOK += 1


            ' The id comes from a local counter, with the same rule as for mandates: it must match
            ' the identity the database assigns.
            Dim intIdCourantDestinataire As Integer = intIndiceDestinataireCourant : intIndiceDestinataireCourant += 1

            ' Incrementation bête comme du chou
            Dim ligneDestinataire As DataRow = dvDestinataireSDD.Table.NewRow()
            ligneDestinataire("ID_DEST") = intIdCourantDestinataire
            ligneDestinataire("DEST_CODE") = LigneDEST.Item("DEST_CODE")
            ligneDestinataire("DEST_RS") = LigneDEST.Item("DEST_RS")
            ' The two address lines in SDD hold AD1+AD2 and AD3+AD4, matching the values given to
            ' the INSERT above.
            ligneDestinataire("DEST_AD1") = SEPARecupererDonneesConcat(LigneDEST, "DEST_AD1", "DEST_AD2", "", "").ToString
            ligneDestinataire("DEST_AD2") = SEPARecupererDonneesConcat(LigneDEST, "DEST_AD3", "DEST_AD4", "", "").ToString
            ligneDestinataire("DEST_CODEPAYS") = LigneDEST.Item("DEST_CODEPAYS")
            ligneDestinataire("DEST_MAIL") = LigneDEST.Item("DEST_MAIL")
            ligneDestinataire("DEST_REF") = LigneDEST.Item("DEST_REF")
            ' This column is set only on the in-memory row and is not part of the INSERT.
            ligneDestinataire("DEST_TYPE_JURIDIQUE") = "CORE"
            dvDestinataireSDD.Table.Rows.Add(ligneDestinataire)

            Return intIdCourantDestinataire

        Catch ex As Exception
            lstMessages.Add("ERREUR lors de la conversion du dest. " & ex.Message())
            strDESTINATAIRE &= vbLf & vbLf & " ERREUR lors de la conversion du dest. " & LigneDEST.Item("DEST_CODE").ToString
            intDESTINATAIREsErrone += 1
            Return -1
        End Try
    End Function

    Private Function SEPAConvBanque(ByVal LigneBanque As DataRow, ByRef dvBanqueSDD As DataView, ByRef dvIbanBanque As DataView) As Integer
        Dim strNomBanque As String = Nothing
        Dim strIbanBicCrypte As String
        Dim drvLigneTrouveeEnBase As DataRowView()

        ' On récupère le nom de la banque du dest
        strNomBanque = CutString(LigneBanque.Item("InstitutionName").ToString, 70)

        ' Si la banque existe alors on a récupéré sa ligne en base
        strIbanBicCrypte = Crypter(LigneBanque.Item("IbanBicCode").ToString)
        ' dvIbanBanque is searched on the encrypted code, so its sort column must hold encrypted
        ' values.
        drvLigneTrouveeEnBase = dvIbanBanque.FindRows(strIbanBicCrypte)

        ' A missing IBAN/BIC gives -1 before any bank is created.
        If IsNothing(drvLigneTrouveeEnBase) OrElse drvLigneTrouveeEnBase.Length = 0 Then
            'Erreur que l'on aura pas normalement car Iban nothing est en annulation
            Return -1
        End If

        ' From here on the stored row is used, and SEPACreerBanque decrypts IbanBicCode and
        ' IbanCountryCode from it. Those columns must therefore be encrypted in dvIbanBanque.
        LigneBanque = drvLigneTrouveeEnBase(0).Row


        ' On met la banque dans la base SDD
        Return SEPACreerBanque(strNomBanque, LigneBanque, dvBanqueSDD)

    End Function

    Private Function SEPACreerBanque(ByVal strNomBanque As String, ByVal LigneBanque As DataRow, ByRef dvBanqueSDD As DataView) As Integer
        Try
            ' On met la banque dans la base SDD
            Dim arrBanque As DataRowView() = dvBanqueSDD.FindRows(DeCrypter(LigneBanque.Item("IbanBicCode").ToString))

            ' Si la banque existe déjà
            If arrBanque.Length <> 0 Then
                intBanquesDejaPresent += 1
                Return CInt(arrBanque(0)("ID_BANQUE"))
            End If

            ' On créer la banque
            Dim strRequeteBanque As String = " INSERT INTO BANQUE ( " &
                " BQE_CODEPAYS, " &
                " BQE_NOM, " &
                " BQE_BIC " &
                " ) VALUES ( " &
                    "'" & Replace(DeCrypter(LigneBanque.Item("IbanCountryCode")).ToString, "'", "''") & "', " &
                    "'" & Replace(strNomBanque, "'", "''") & "', " &
                    "'" & Replace(DeCrypter(LigneBanque.Item("IbanBicCode")).ToString, "'", "''") & "'" &
                " ) ; "

            ' On insert
            If Not AddRequeteTransaction(strRequeteBanque, ListeModule.ModuleSEPADebitDirect.BDD, True) Then
                lstMessages.Add("ERREUR lors de la création de la banque " & strNomBanque)
                intBanquesErrone += 1
                strBanque &= vbLf & "Erreur lors de la création de la banque " & strNomBanque
                Return 0
            End If

            ' The local id counter must match the database's numbering for BANQUE, as with
            ' destinataires and mandates.
            Dim intIdCourantBanque As Integer = intIndiceBanqueCourant : intIndiceBanqueCourant += 1
            Dim ligneNouvelleBanque As DataRow = dvBanqueSDD.Table.NewRow()
            ligneNouvelleBanque("ID_BANQUE") = intIdCourantBanque
            ligneNouvelleBanque("BQE_CODEPAYS") = DeCrypter(LigneBanque.Item("IbanCountryCode").ToString)
            ligneNouvelleBanque("BQE_NOM") = strNomBanque
            ligneNouvelleBanque("BQE_BIC") = DeCrypter(LigneBanque.Item("IbanBicCode").ToString)
            dvBanqueSDD.Table.Rows.Add(ligneNouvelleBanque)
            ' Afin de conserver une certaine transparence dans le déroulement du mode pas à pas
            intBanquesOK += 1

            Return intIdCourantBanque

        Catch ex As Exception
            lstMessages.Add("ERREUR lors de la conversion de la banque : " & ex.Message())
            intBanquesErrone += 1
            strBanque &= vbLf & "ERREUR lors de la conversion de la banque " & LigneBanque.Item("InstitutionName").ToString
            Return -1
        End Try
    End Function


End Module
