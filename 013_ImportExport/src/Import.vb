Imports GestionDesFichiers
Imports MessErreur
Imports Fonctions_gestion_bdd
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports System.Reflection

Module Import


#Region "Vérification / Nettoyage données issues du fichier source"

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui vérifie que soit le type de la donnée voulue est correct,
    '/// soit il y a eu changement de type dans la requete d'import
    '/// Elle verifie la validité de la donnée du fichier source par rapport
    '/// a sa position dans le fichier.
    '/// </summary>
    '/// <param name="strNomChamp">STRING : le nom du champ dont on veut vérifier la donnée</param>
    '/// <param name="strDonnee">STRING : la données à vérifier</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur, faux sinon</returns>
    '/// <remarks>
    '/// Cree le  : 09/08/2010
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Verif_Validite_Donnees(ByVal strNomChamp As String, ByRef strDonnee As String) As Boolean

        Dim bChampOblig As Boolean
        Dim bDonneeModifiable As Boolean
        Dim strTypeChamp As String = ""
        Dim intTailleChamp As Integer

        'on récupère les infos du champs
        Recup_Info_Champ(strNomChamp, bChampOblig, bDonneeModifiable, strTypeChamp, intTailleChamp)

        'on verifie si le champ est vide
        If strDonnee.Trim(" ") = "" Then
            'si le champ est vide on vérifie si le champ est obligatoire si oui erreur et donnée exclue
            If bChampOblig = True Then
                'on vérifie si la données du champs obligatoire est modifiable ou non. 
                If bDonneeModifiable = True Then
                    'si la donnée est modifiable on modifie deux données multinoms (civilite) et les entiers
                    Select Case strTypeChamp
                        Case "mn"
                            strDonnee = "E"
                        Case "i"
                            If strNomChamp = "EFF_ACCEPT" Then
                                strDonnee = "0"
                            End If
                        Case "dt"
                            If strNomChamp = "EFF_CREATION" Then
                                strDonnee = Date.Now.ToShortDateString
                            End If
                    End Select
                Else
                    'si on est dans l'incapacité de modifier une donnée obligatoire vide on a une donnée exclue. 
                    Return False
                End If
            End If
        End If

        If strDonnee.Trim(" ") = "" AndAlso bChampOblig = True Then
            Return False
        Else

            'on verifie le type de données du champ
            If Nettoyage_Donnee_Champ(strDonnee, intTailleChamp, strTypeChamp, bDonneeModifiable) = True OrElse bDonneeModifiable = True Then
                If strDonnee.Trim(" ") = "" AndAlso bChampOblig = True Then
                    Return False
                End If
                Return True
            Else
                'si le nettoyage à planté on renvoie une donnée exclue
                If bChampOblig = True Then
                    Return False
                End If
                strDonnee = " "
                Return True
            End If

        End If

    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui netoie les données du fichier source
    '/// </summary>
    '/// <param name="strDonneesEnr">STRING []: Tableau contenant les données de l'enregistrement (ligne) courant</param>
    '/// <param name="strNomChamps">STRING []:Tableau contenant les noms des champs</param>
    '/// <returns>BOOLEAN : vrai si le nettoyage s'est bien passé</returns>
    '/// <remarks>
    '/// Cree le  : 08/02/2007
    '/// === MODIFICATIONS ===
    '/// DATE        | DESCRIPTION
    '/// 12/09/2008  | On remplace l'accent
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Nettoyage_Donnees_Enr(ByRef strDonneesEnr As String(), ByVal strNomChamps() As String) As Boolean

        Dim intI As Integer
        Dim strNomChamp As String
        Dim strDonnee As String


        'on nettoye chaque donnée du fichier source
        For intI = 0 To strDonneesEnr.Length - 1
            strNomChamp = strNomChamps(intI)
            strDonnee = strDonneesEnr(intI)
            '---------------------------------------------------------------------------------
            'NETTOYAGE DE L'ENREGISTREMENT COURANT
            '---------------------------------------------------------------------------------
            'on ne conserve que les valeurs situées entre la premiere et la derniere lettre
            strDonneesEnr(intI) = strDonneesEnr(intI).Trim(" ")
            '---------------------------------------------------------------------------------
            'VERIFICATION VALIDITE DES DONNEES ENREGISTREMENT COURANT
            '---------------------------------------------------------------------------------
            'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
            Verif_Validite_Donnees(strNomChamps(intI), strDonneesEnr(intI))

        Next

        Return True
    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui netoie chaque donnée du fichier source
    '/// </summary>
    '/// <param name="strDonnee">STRING : la donnée à nettoyer</param>
    '/// <param name="intTailleChamp">STRING : La taille max de la donnee a nettoyer</param>
    '/// <param name="strTypeDonnee">STRING : le type de la donnee a nettoyer</param>
    '/// <param name="bDonneeModifiable">BOOLEAN : la donnée est modifiable ou non</param>
    '/// <returns>BOOLEAN : vrai si le traitement est OK</returns>
    '/// <remarks>
    '/// Cree le  : 08/02/2007
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Nettoyage_Donnee_Champ(ByRef strDonnee As String, ByVal intTailleChamp As Integer, ByVal strTypeDonnee As String, ByVal bDonneeModifiable As Boolean) As Boolean
        Dim k As Char
        Dim bRet As Boolean = True
        Dim strCharAutorise As String

        'Seules les lettres accentuées normalement sont autorisés. Voir après si besoin d'ajouter de nouveaux caractčres
        strCharAutorise = " *.-/)("

        strDonnee = strDonnee.ToUpper

        'on regarde le type de données du champs pour le nettoyage
        Select Case strTypeDonnee

            'cas de données Réelle
            Case "r"
                'si la taille du champ ne correspond pas (20 pour le RIB), on exclut la ligne
                If strDonnee.Length <> intTailleChamp Then
                    bRet = False
                Else
                    'on  verifie si les données sont de type lettre ou chiffre
                    For Each k In strDonnee
                        If Char.IsLetterOrDigit(k) = False Then 'soit le caractere en cour "k" n'est ni une lettre ni un chiffre
                            bRet = False
                            Exit For
                        End If
                    Next
                End If

            'cas de données texte
            Case "s"
                'on vérifie si la taille de la donnée correspond a la taille max du champ
                If strDonnee.Length > intTailleChamp Then
                    'si la donnée est modifiable on reduit la taille
                    If bDonneeModifiable Then
                        strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                        bRet = False
                    Else
                        strDonnee = " "
                        bRet = False
                        Exit Function
                    End If
                End If
                'on verifie si les données sont de type lettre, chiffre ou characteres autorisés
                For Each k In strDonnee
                    If Char.IsLetterOrDigit(k) = False AndAlso InStr(strCharAutorise, k) = 0 Then
                        'si le caractere en cour "k" n'est ni une lettre ni un chiffre ni un caractre autoriser
                        'on regarde si les données sont modifiables 
                        If bDonneeModifiable Then
                            'on remplace la donnnée 
                            strDonnee = strDonnee.Replace(k, " ")
                            bRet = False
                        Else
                            strDonnee = " "
                            bRet = False
                            Exit Function
                        End If
                    End If
                Next


            Case "i"
                'si la taille du champ ne correspond pas (20 pour le RIB), on exclut la ligne
                If strDonnee.Length > intTailleChamp Then
                    strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                    bRet = False
                End If
                'on  verifie si les données sont de type lettre ou chiffre
                For Each k In strDonnee
                    If Char.IsDigit(k) = False Then
                        'si le caractere en cour "k" n'est ni une lettre ni un chiffre ni un caractére autoriser
                        'on regarde si les données sont modifiables 
                        If bDonneeModifiable Then
                            'on remplace la donnnée 
                            strDonnee = strDonnee.Replace(k, " ")
                            bRet = False
                        Else
                            strDonnee = " "
                            bRet = False
                            Exit Function
                        End If
                    End If
                Next


            Case "db"
                'si la taille du champ ne correspond pas (23 pour le RIB Destinataire), on exclut la ligne
                If strDonnee.Length > intTailleChamp Then
                    strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                    bRet = False
                End If
                'on  verifie si les données sont de type lettre ou chiffre
                For Each k In strDonnee
                    If Char.IsDigit(k) = False Then
                        'si le caractere en cour "k" n'est ni une lettre ni un chiffre ni un caractére autoriser
                        'on regarde si les données sont modifiables 
                        If bDonneeModifiable Then
                            'on remplace la donnnée 
                            strDonnee = strDonnee.Replace(k, " ")
                            bRet = False
                        Else
                            strDonnee = " "
                            bRet = False
                            Exit Function
                        End If
                    End If
                Next

                'cas des données de type date
            Case "dt"
                If strDonnee.Length <> intTailleChamp Then
                    'Si la donnée n'est pas au format date, on tente de la convertir
                    Dim sDtIn As String = General.ConversionDate(strDonnee, True)

                    'Si la donnée est une date, on verifie que le format reconnu est correct.
                    Dim dtRet As DateTime = DateTime.MinValue
                    If DateTime.TryParse(sDtIn, dtRet) Then
                        'Si c'est une date on l'insert modifiée
                        strDonnee = sDtIn
                        bRet = True
                    Else
                        'Si c'est pas une date on n'insert pas
                        strDonnee = ""
                        bRet = False
                    End If

                Else
                    'on  verifie si les données sont de type Date
                    For Each k In strDonnee
                        If Not Char.IsDigit(k) AndAlso k <> "/" Then
                            strDonnee = ""
                            bRet = False
                            Exit For
                        End If
                    Next
                End If

            Case "mn"
                If strDonnee = "E" Then
                Else
                    bRet = False
                End If

            Case "mt"
                strDonnee = FormaterMontantSQL(strDonnee)
                Dim pos As Integer = 1
                Dim bVirgule As Boolean = False

                'on remplace le "." par une "," sinon on a une erreure au chargement du fichier dans la lecture en sortie, comme on ne nettoie que pour detecter les erreures on replace
                strDonnee = strDonnee.Replace(".", ",")

                If strDonnee.Length > intTailleChamp Then
                    strDonnee = " "
                    bRet = False
                    Exit Select
                End If

                For Each k In strDonnee
                    If Not Char.IsDigit(k) = True Then
                        'Si le séparateur decimal est une virgule
                        If k = "," Then
                            'Si on en a déjŕ marqué une 
                            If bVirgule Then
                                'alors le nombre n'est pas bon
                                strDonnee = ""
                                bRet = False
                            Else
                                'Sinon on voit que le nombre a bien 0 ou 2 chiffres aprčs la virgule, pas plus
                                bVirgule = True
                                If strDonnee.Length - pos > 2 Then
                                    'renvoie faux si plus de deux chiffre aprčs la virgule
                                    strDonnee = ""
                                    bRet = False
                                End If
                            End If
                        Else
                            'Sinon on a un caractere qui ne convient pas et on sort
                            strDonnee = ""
                            bRet = False
                            Exit For
                        End If
                    End If

                    pos += 1
                Next


            Case "bo"
                If strDonnee <> "0" AndAlso strDonnee <> "-1" Then
                    bRet = False

                End If

            Case Else
                frmImport.XtraMessageBoxModal("Erreur dans le nettoyage des données...", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)

        End Select

        Return bRet
    End Function


    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui Renvoie les infos sur le champ si oblig ou non, modifiable ou non
    '/// et retourne le type de donnée ainsi que la taille maximale
    '/// </summary>
    '/// <param name="strNomChamp">STRING : Le nom du champ dont on veut la taille</param>
    '/// <param name="bChampOblig">BOOLEAN : Le champ est obligatoire ou non</param>
    '/// <param name="bDonneeModifiable">BOOLEAN : donnée modifiable ou non</param>
    '/// <param name="strTypeDonnee">STRING : Le type de donnée du champ</param>
    '/// <param name="intTailleChamp">INTEGER : La taille max du champ</param>
    '/// <remarks>
    '/// Cree le  : 08/02/2007
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Sub Recup_Info_Champ(ByVal strNomChamp As String, ByRef bChampOblig As Boolean, ByRef bDonneeModifiable As Boolean, ByRef strTypeDonnee As String, ByRef intTailleChamp As Integer)


        Select Case strNomChamp
            '1- On retourne les caracteristique des champs
            '    s = string, i = integer, dt = date, r = Reel, bo = boolean, mn = multinom, mt = montant, db = suite du rib
            '    Obligatoire = TRUE


            '-----Renvoie Taille Code, Raison sociale, Adresse, Code postal, Ville, Tél
            '     et Identifiant du client / Société / domicil / Bénéficiaire / Destinataire
            Case "CLI_CODE", "BENEF_CODE", "DEST_CODE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 20
                Return
            Case "CLI_RS", "BENEF_RS", "DEST_RS", "VIR_RS", "PRE_RS", "EFF_RS", "RAISON_SOCIALE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 24
                Return

            Case "CLI_AD1", "CLI_AD2", "BENEF_AD1", "BENEF_AD2", "DEST_AD1", "DEST_AD2", "VIR_AD1", "VIR_AD2", "PRE_AD1", "PRE_AD2", "EFF_AD1", "EFF_AD2"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 32
                Return


            Case "CLI_CP", "BENEF_CP", "DEST_CP", "VIR_CP", "PRE_CP", "EFF_CP"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 5
                Return


            Case "CLI_VILLE", "BENEF_VILLE", "DEST_VILLE", "VIR_VILLE", "PRE_VILLE", "EFF_VILLE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 27
                Return

            Case "CLI_TEL", "BENEF_TEL", "DEST_TEL", "VIR_TEL", "PRE_TEL", "EFF_TEL"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 20
                Return

            Case "CLI_REFTIRE", "EFF_REFTIRE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 10
                Return

            Case "CLI_SIREN", "EFF_SIREN"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 9
                Return

            Case "DOC_RIB", "DOB_RIB", "DOD_RIB", "VIR_RIB", "PRE_RIB", "EFF_RIB"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "r"
                intTailleChamp = 23
                Return

            'AGENCE
            Case "DOC_AGENCE", "DOB_AGENCE", "DOD_AGENCE", "VIR_AGENCE", "PRE_AGENCE", "EFF_AGENCE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 24
                Return

            Case "BENEF_REPERE", "DEST_REPERE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 10
                Return

            Case "BIC"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 11
                Return

            Case "IBAN"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 255
                Return

            Case "BENEF_MONTANT", "DEST_MONTANT"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mt"
                intTailleChamp = 13
                Return
            Case "BENEF_MONNAIE", "DEST_MONNAIE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mn"
                intTailleChamp = 1
                Return

            Case "BENEF_LIBELLE", "DEST_LIBELLE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 31
                Return

            Case "BENEF_REF", "DEST_REF"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 12
                Return

            Case "BENEF_AUTO", "DEST_AUTO"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "bo"
                intTailleChamp = 1
                Return

            Case "BENEF_PERIODICITE", "DEST_PERIODICITE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 4
                Return

            Case "BENEF_PREMIER_VIR", "DEST_PREMIER_AVP"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
                Return

            Case "BENEF_NB_VIR", "DEST_NB_AVP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 4
                Return

            Case "BENEF_FIN_VIR", "DEST_FIN_AVP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
                Return

            Case "BENEF_TOP_DATE", "DEST_TOP_DATE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
                Return

            '-----Remises
            '    Renvoie Montant et monnaie de l'écheance
            Case "VIR_MONTANT", "PRE_MONTANT", "EFF_MONTANT"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mt"
                intTailleChamp = 13
                Return
            Case "VIR_MONNAIE", "PRE_MONNAIE", "EFF_MONNAIE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "mn"
                intTailleChamp = 10
                Return
            Case "VIR_LIBELLE", "PRE_LIBELLE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 31
                Return
            Case "VIR_REF", "PRE_REF"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 12
                Return

            Case "EFF_REFTIREUR"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 10
                Return
            Case "EFF_ACCEPT"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "i"
                intTailleChamp = 1
                Return
            Case "EFF_CREATION"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "dt"
                intTailleChamp = 10
                Return
            Case "EFF_ECHEANCE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
                Return

            Case "VIR_EXECUTION", "PRE_EXECUTION"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "dt"
                intTailleChamp = 10
                Return


        End Select

        frmImport.XtraMessageBoxModal("Erreur dans la fonction de récupération des informations du champ sur la valeur " & strNomChamp, _
                                        "Import/Export", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error, _
                                        Windows.Forms.MessageBoxDefaultButton.Button1)

    End Sub

#End Region


#Region "Vérification des remises"

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui Renvoie vrai s'il existe déja une remise avec une date 
    '/// et un montant identique
    '/// </summary>
    '/// <param name="CollecRequetesRem">LISTDICTIONARY : Contien les requete de Remises</param>
    '/// <param name="strCode">STRING : Valeur de la clef primaire du beneficiaire ou destinataire</param>
    '/// <param name="strDom">STRING : Valeur de la clef primaire de la domiciliation</param>
    '/// <param name="strMontant">STRING : Valeur du montant du Virement ou Prélèvement</param>
    '/// <param name="strDate">STRING : Valeur de la date dans cas du prélèvement uniquement</param>
    '/// <returns>BOOLEAN : vrai si une remise avec montant et date identique</returns>
    '/// <remarks>
    '/// Cree le  : 21/03/2011
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Rem_CollecRem(ByVal CollecRequetesRem As Specialized.ListDictionary, _
                                  ByVal strCode As String, _
                                  ByVal strDom As String, _
                                  ByVal strMontant As String, _
                                  ByVal strDate As String _
                                  ) As Boolean

        If CollecRequetesRem.Contains(strCode) Then
            Dim CollecRequetesDom As New Specialized.ListDictionary
            CollecRequetesDom = CollecRequetesRem.Item(strCode)

            If CollecRequetesDom.Contains(strDom) Then
                Dim CollecRequetesMontant As New Specialized.ListDictionary
                CollecRequetesMontant = CollecRequetesDom.Item(strDom)

                If CollecRequetesMontant.Contains(strMontant) Then
                    Dim CollecRequetesDate As New Specialized.ListDictionary

                    If CType(CollecRequetesMontant.Item(strMontant), Specialized.ListDictionary).Contains(strDate) Then
                        Return True
                    End If
                End If
            End If

        End If

        Return False

    End Function



#End Region

#Region "Vérification des Repères"

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui renvoie vrai si la clef primaire du repère est associée
    '/// à une clef domiciliation dans la collection de requete
    '/// </summary>
    '/// <param name="CollecRequetesRep">LISTDICTIONARY : Contien les requete des domiciliations</param>
    '/// <param name="strCode">STRING : Valeur de la clef primaire du beneficiaire ou destinataire</param>
    '/// <param name="strDom">STRING : Valeur de la clef primaire de la domiciliation</param>
    '/// <param name="strRep">STRING : Valeur de la clef primaire du repere</param>
    '/// <returns>BOOLEAN : True si le repere est associé au code et a la dom pasé en paramettre, false sinon</returns>
    '/// <remarks>
    '/// Cree le  : 29/07/2011
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Rep_assoc_a_Dom_CollecRep(ByVal CollecRequetesRep As Specialized.ListDictionary, _
                                                ByVal strCode As String, _
                                                ByVal strDom As String, _
                                                ByVal strRep As String _
                                                ) As Boolean

        If CollecRequetesRep.Contains(strCode) Then
            Dim CollecRequetesDom As New Specialized.ListDictionary
            CollecRequetesDom = CollecRequetesRep.Item(strCode)
            If CollecRequetesDom.Contains(strDom) Then
                Dim CollecRequetesRep2 As New Specialized.ListDictionary

                If CType(CollecRequetesDom.Item(strDom), Specialized.ListDictionary).Contains(strRep) Then
                    Return True
                End If

            End If
        End If

        Return False

    End Function


#End Region

#Region "Vérification des Domiciliations"

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui renvoie vrai si la clef primaire de la domiciliation est associée
    '/// à une clef beneficiaire ou destinataire dans la collection de requete
    '/// </summary>
    '/// <param name="CollecRequetesDom">LISTDICTIONARY : Contien les requete des domiciliations</param>
    '/// <param name="strCode">STRING : Valeur de la clef primaire du beneficiaire ou destinataire</param>
    '/// <param name="strDom">STRING : Valeur de la clef primaire de la domiciliation</param>
    '/// <returns>BOOLEAN : True si la dom est associé au code passé en paramettre, false sinon</returns>
    '/// <remarks>
    '/// Cree le  : 29/07/2011
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Dom_assoc_a_Code_CollecDom(ByVal CollecRequetesDom As Specialized.ListDictionary, _
                                                ByVal strCode As String, _
                                                ByVal strDom As String _
                                                ) As Boolean

        If CollecRequetesDom.Contains(strCode) Then
            Dim CollecRequetesDom2 As New Specialized.ListDictionary

            If CType(CollecRequetesDom.Item(strCode), Specialized.ListDictionary).Contains(strDom) Then
                Return True
            End If
        End If

        Return False

    End Function


#End Region

#Region "Importe écriture dans table"
    '---------------------------------------------------------------------------------------
    '
    '     Fonction principale du module import. Traite les fichiers et intègre 
    '     les données dans la base de données
    '       - lecture du fichier source
    '       - vérification validité des données
    '       - intégration des données dans la base cible
    '     
    '---------------------------------------------------------------------------------------
    Public Sub Importe(ByVal FormAttenteImport As FormAttenteUtilisateur, ByVal wndFormMere As IWin32Window)

        gDictionaryDobAgenceConnus = New Dictionary(Of String, String)
        General.getDataTableLibelleAgence()

        Dim strSript As String
        Dim lngTailleFichier As Long
        Dim lngPosCourante As Long = 0
        Dim strDonneesEnr As String() = Nothing
        Dim CollecRequetesDom As New Specialized.ListDictionary
        Dim CollecRequetesSoc As New Specialized.ListDictionary
        Dim CollecRequetesRep As New Specialized.ListDictionary
        Dim CollecRequetesRem As New Specialized.ListDictionary
        Dim integreEnrCoordCrees As Integer = 0
        Dim integreEnrDomCrees As Integer = 0
        Dim integreEnrSocCrees As Integer = 0
        Dim integreEnrRepCrees As Integer = 0
        Dim integreEnrRemCrees As Integer = 0
        Dim strSQLRequeteCoord As String() = Nothing
        Dim intNumEnregCourant As Integer = 0
        Dim strMessageErreur As String = ""
        Dim intNumRequete As Integer = 0
        Dim intPosition As Integer = -1
        Dim objConnImp As OleDbConnection = Nothing

        Renseigne_var_globales(gstrModuleImp)

        'chaine de connexion à la base cible
        Dim strConnect As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";" & _
                "data source=" & gstrCheminDonneesImp & "\" & gstrNomBaseImp & ";" & _
                "persist security info=false"

        'test de l'ouverture du bdd en connexion 
        Try

            'Création objet GestionFichier de la class GestionFichier 
            Dim GestionFichierImporte As GestionDesFichiers.GestionFichier = _
                New GestionDesFichiers.GestionFichier(gstrCheminFichierImp, _
                                                      gstrNomFichierSource)

            'Création objet GestionFichier de la class GestionFichier 
            Dim GestionFichierLogImp As New GestionDesFichiers.GestionFichier(gstrCheminFichierLogImp, _
                                                                                gstrNomFichierLogImp)

            'declaration du DataTable des libellés === POUR REMISE ===
            Dim dataTableLibelleRem As DataTable = Nothing

            If UCase(gstrExtFichierSource) = ".CSV" Then
                If GestionDesFichiers.fct_Import_Verif_csv_valid(GestionFichierImporte, lngPosCourante, strMessageErreur) = False Then
                    Throw New Exception(strMessageErreur)
                End If

            End If

            objConnImp = New OleDbConnection(strConnect)
            objConnImp.Open()

            'Remplissage Datatable des libelles d'agence = POUR AGENCE PRESENTE DANS RIB/IBAN
            General.getDataTableLibelleAgenceConnus(objConnImp)

            'creation du DataTable des libellés pour la table Domiciliation
            Dim dataTableDom As DataTable = Recup_Donnees_Base("SELECT " & _
                                                                gstrChampsBase(gintIndiceChampsBaseDom) & "+ " & _
                                                                gstrChampsBase(gintIndiceChampsBaseDom + 1) & "+ " & _
                                                                gstrChampsBase(gintIndiceChampsBaseDom + 2) & "+ " & _
                                                                gstrChampsBase(gintIndiceChampsBaseDom + 3) & _
                                                               " AS RIB_ENTIER, SOC_CODE, " & _
                                                               gstrChampsBase(gintIndiceChampsBaseCoord) & _
                                                               " FROM " & gstrNomTableCoord & ", " & gstrNomTableSoc & ", " & gstrNomTableDom & _
                                                               " WHERE " & gstrNomTableCoord & "." & gstrChampId & " = " & gstrNomTableDom & "." & gstrChampId & _
                                                               " AND " & gstrNomTableCoord & "." & gstrChampId & " = " & gstrNomTableSoc & "." & gstrChampId & ";", _
                                                               gstrNomTableCoord, _
                                                               objConnImp).Tables(gstrNomTableCoord)

            'creation du DataTable des repères
            Dim dataTableRec As DataTable = Nothing
            If gintNbreChampsBaseRep <> -1 Then
                dataTableRec = Recup_Donnees_Base("SELECT " & _
                                                        gstrChampsBase(gintIndiceChampsBaseDom) & "+ " & _
                                                        gstrChampsBase(gintIndiceChampsBaseDom + 1) & "+ " & _
                                                        gstrChampsBase(gintIndiceChampsBaseDom + 2) & "+ " & _
                                                        gstrChampsBase(gintIndiceChampsBaseDom + 3) & _
                                                       " AS RIB_ENTIER, " & _
                                                       gstrChampsBase(gintIndiceChampsBaseRep) & ", " & _
                                                       gstrChampsBase(gintIndiceChampsBaseCoord) & _
                                                       " FROM " & gstrNomTableCoord & ", " & gstrNomTableRep & ", " & gstrNomTableDom & _
                                                       " WHERE " & gstrNomTableCoord & "." & gstrChampId & " = " & gstrNomTableDom & "." & gstrChampId & _
                                                       " AND " & gstrNomTableDom & "." & gstrChampIdDom & " = " & gstrNomTableRep & "." & gstrChampIdDom & ";", _
                                                   gstrNomTableCoord, _
                                                       objConnImp).Tables(gstrNomTableCoord)
            End If

            If gintNbreChampsBaseRem <> -1 Then
                'creation du DataTable des libellés pour la table Remise
                dataTableLibelleRem = Recup_Donnees_Base("SELECT " & _
                                                            gstrChampsBaseRem(gintIndiceChampsBaseDom) & "+ " & _
                                                            gstrChampsBaseRem(gintIndiceChampsBaseDom + 1) & "+ " & _
                                                            gstrChampsBaseRem(gintIndiceChampsBaseDom + 2) & "+ " & _
                                                            gstrChampsBaseRem(gintIndiceChampsBaseDom + 3) & _
                                                        " AS RIB_REM_ENTIER, SOC_CODE, " & _
                                                        gstrChampsBaseRem(gintIndiceChampsBaseRem) & ", " & _
                                                        gstrChampsBaseRem(gintIndiceChampsBaseRem + gintNbreChampsBaseRem - 1) & ", " & _
                                                        gstrChampsBaseRem(gintIndiceChampsBaseCoord) & _
                                                        " FROM " & gstrNomTableRem & _
                                                        " WHERE " & gstrChampNumRem & " IS NULL;", _
                                                        gstrNomTableRem, _
                                                        objConnImp).Tables(gstrNomTableRem)
            End If


            'récupération de la longueur en octet du fichier
            lngTailleFichier = GestionFichierImporte.TailleFichier()


            'Si le fichier log existe déjà 
            ' ALORS, on le supprime
            If GestionFichierLogImp.TestFichierExist Then
                GestionFichierLogImp.SupprimeFichier()
            End If

            'on créé le fichier log
            If Not GestionFichierLogImp.CreerFichier Then
                Throw New Exception(MessageErreur(1014, "", ""))
            End If

            'création du rapport
            Dim strMessageRapport As String = "Rapport d'intégration de " & gstrModuleImp & vbNewLine & _
                                                "Fichier source : " & vbTab & IO.Path.Combine(gstrCheminFichierImp, gstrNomFichierSource) & vbNewLine & _
                                                "Base cible : " & vbTab & IO.Path.Combine(gstrCheminDonneesImp, gstrNomBaseImp) & vbNewLine & _
                                                " --------------------------------------------------------------- " & vbNewLine

            'Début du traitement du fichier en cours
            'On boucle tant qu'on est pas a la fin du fichier ET QU`AUCUN message d`erreur 
            'ne s`est paser, mis a part les lignes aberantes
            Try

                Dim count As Integer = -1

                'Integer utiliser pour connaitre le nombre d'Id domcicile vide et ajouter ceci en erreur dans le rapport
                gintIndiceDomVide = 0

                While lngPosCourante < lngTailleFichier
                    'Lecture d'un enregistrement dans le fichier source
                    count += 1
                    Dim bIsLigneOK As Boolean = True

                    strSript = GestionFichierImporte.LireFichierParLigne_v2(lngPosCourante, _
                                                                            intPosition, _
                                                                            intNumEnregCourant, _
                                                                            Nothing, objConnImp)
                    'remplacement des accents présents dans les fichiers de migration
                    strSript = TurboDLL.General.ReplaceAccent(strSript)

                    'Sur Destinataire fichier CSV il peut manquer des champs 
                    '--> on les rajoute pour continuer le traitement même si pas parfait
                    If gstrModuleImp = "Destinataires" AndAlso strSript <> "False" AndAlso strSript <> "FIN" AndAlso strSript <> "" AndAlso strSript.Split(";").Length < 20 Then
                        strSript = strSript & "".PadRight(20 - strSript.Split(";").Length, ";")
                    End If

                    If strSript = "False" Then
                        Return
                    End If
                    If (intPosition = 1) Then
                        Throw New Exception(MessageErreur(1012, strSript, ""))
                    End If

                    Do
                        'Récupération des données de l'enregistremenet courant
                        If strSript = "" Then
                            strMessageRapport &= vbNewLine & "ERREUR : " & MessageErreur(1007, (intNumEnregCourant + 2).ToString, "")
                            General.addErreurRapport(MessageErreur(1007, (intNumEnregCourant + 2).ToString, ""))
                            Exit Do
                        Else
                            If strSript = "FIN" Then
                                Exit While
                            Else

                                'Si dernier caractere de la ligne est un ";" alors on rajoute un element vide au tableau
                                'pour obtenir le nombre de champs correct
                                If strSript.Split(";").Length < gintNbreChampsFichierTotal Then
                                    strSript = strSript & "".PadRight(gintNbreChampsFichierTotal - strSript.Split(";").Length, ";")
                                End If
                                strDonneesEnr = strSript.Split(";")


                                'vérification que le nombre de champs est correct
                                If strDonneesEnr.Length <> gintNbreChampsFichierTotal Then
                                    strMessageRapport &= vbNewLine & "ERREUR : " & MessageErreur(1008, (intNumEnregCourant + 2).ToString, "")
                                    General.addErreurRapport(MessageErreur(1008, (intNumEnregCourant + 2).ToString, ""))
                                    Exit Do
                                Else

                                    '---------------------------------------------------------------------------------
                                    'NETTOYAGE DE L'ENREGISTREMENT COURANT
                                    If gintNbreChampsBaseRem <> -1 Then
                                        'VERIFICATION VALIDITE DES DONNEES ENREGISTREMENT COURANT
                                        '---------------------------------------------------------------------------------
                                        'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
                                        Nettoyage_Donnees_Enr(strDonneesEnr, gstrChampsFichierRem)

                                        If Traite_Eff_Pre_Vir_Fichier_Source(strDonneesEnr, dataTableLibelleRem, CollecRequetesRem, intNumEnregCourant, strMessageErreur, objConnImp) = False Then
                                            strMessageRapport &= vbNewLine & "ERREUR : " & strMessageErreur
                                            General.addErreurRapport(strMessageErreur)
                                            Exit Do
                                        Else
                                            'On met cela une fois car remise dans la base
                                            ReDim Preserve strDonneesEnr(gintNbreChampsFichierCoord + gintNbreChampsFichierDom - 1)
                                        End If

                                    End If

                                    '---------------------------------------------------------------------------------
                                    'NETTOYAGE DE L'ENREGISTREMENT COURANT
                                    '---------------------------------------------------------------------------------
                                    'on ne conserve que les valeurs situées entre la premiere et la derniere lettre
                                    'VERIFICATION VALIDITE DES DONNEES ENREGISTREMENT COURANT
                                    '---------------------------------------------------------------------------------
                                    'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
                                    Nettoyage_Donnees_Enr(strDonneesEnr, gstrChampsFichier)

                                    '---------------------------------------------------------------------------------
                                    'STOCKAGE REQUETES SQL
                                    'traitement du beneficiaire ou destinataire (ligne source)

                                    If Traite_Cli_Dest_Benef_Fichier_Source_BICIBAN(strDonneesEnr, dataTableDom, dataTableRec, strSQLRequeteCoord, _
                                                           intNumRequete, CollecRequetesDom, CollecRequetesSoc, CollecRequetesRep, intNumEnregCourant, _
                                                           strMessageErreur) = False Then
                                        strMessageRapport &= vbNewLine & "ERREUR : " & strMessageErreur
                                        General.addErreurRapport(strMessageErreur)
                                        Exit Do
                                    End If


                                    If Traite_Cli_Dest_Benef_Fichier_Source(strDonneesEnr, dataTableDom, dataTableRec, strSQLRequeteCoord, _
                                                           intNumRequete, CollecRequetesDom, CollecRequetesSoc, CollecRequetesRep, intNumEnregCourant, _
                                                           strMessageErreur) = False Then
                                        strMessageRapport &= vbNewLine & "ERREUR : " & strMessageErreur
                                        General.addErreurRapport(strMessageErreur)
                                        Exit Do
                                    End If


                                    strMessageRapport &= vbNewLine & "Ligne n° " & (intNumEnregCourant + 2).ToString & " : " & vbTab & (MessageErreur(1015, strDonneesEnr(gintIndiceChampsFichierCoord), ""))

                                    'rapport ou nouvelle ligne
                                    If gstrMessageRapport <> String.Empty Then
                                        General.addRapport(strDonneesEnr(gintIndiceChampsFichierCoord + 1), _
                                                           strDonneesEnr(gintPositionChampRIBIBAN), _
                                                           True, _
                                                           gstrMessageRapport, "")
                                        gstrMessageRapport = String.Empty

                                    Else
                                        General.addRapport(strDonneesEnr(gintIndiceChampsFichierCoord + 1), _
                                                           strDonneesEnr(gintPositionChampRIBIBAN), _
                                                           True, _
                                                           "Traitement correct", "")
                                    End If


                                End If
                            End If
                        End If
                    Loop While bIsLigneOK = False
                    intNumEnregCourant = intNumEnregCourant + 1
                End While

            Catch ex As Exception
                frmImport.XtraMessageBoxModal("Erreur lors du bouclage du fichier dans la fonction importe : " & ControlChars.CrLf & ControlChars.CrLf & ex.Message, _
                                                    "Import/Export : Erreur", _
                                                    MessageBoxButtons.OK, _
                                                    MessageBoxIcon.Error, _
                                                    Windows.Forms.MessageBoxDefaultButton.Button1)
            End Try


            '-------------------------------------------------------------------------------------------------------------
            ' INTEGRATION DES DONNEES DANS LES TABLES CIBLE
            '-------------------------------------------------------------------------------------------------------------
            'on insert toutes les données dans la base de données
            If Integre_Donnees_Base_Cible_v2(objConnImp, strSQLRequeteCoord, _
                                     CollecRequetesDom, _
                                     CollecRequetesSoc, _
                                     CollecRequetesRep, _
                                     CollecRequetesRem, _
                                     integreEnrCoordCrees, _
                                     integreEnrDomCrees, _
                                     integreEnrSocCrees, _
                                     integreEnrRepCrees, _
                                     integreEnrRemCrees, _
                                     strMessageErreur) = False Then
                Throw New Exception(MessageErreur(2009, strMessageErreur, ""))
            End If

            'a l'affiche
            strMessageRapport = strMessageRapport & vbCrLf & vbCrLf & _
                "Rapport final d'intégration : " & vbCrLf & _
                " ---------------------------- " & vbCrLf & _
                "Coordonnées créées : " & vbTab & vbTab & integreEnrCoordCrees.ToString & vbCrLf & _
                "Sociétés associées : " & vbTab & vbTab & integreEnrSocCrees.ToString & vbCrLf & _
                "Domiciliation associées : " & vbTab & vbTab & integreEnrDomCrees.ToString & vbCrLf & _
                "Remises associées : " & vbTab & vbTab & integreEnrRemCrees.ToString & vbCrLf & _
                "Groupes créés : " & vbTab & vbTab & vbTab & integreEnrRepCrees.ToString

            General.addRecapToRapport("Coordonnées créées : " & integreEnrCoordCrees.ToString & vbCrLf & _
                              "Sociétés associées : " & integreEnrSocCrees.ToString & vbCrLf & _
                              "Domiciliation associées : " & integreEnrDomCrees.ToString & vbCrLf & _
                              "Remises associées : " & integreEnrRemCrees.ToString & vbCrLf & _
                              "Groupes créés : " & integreEnrRepCrees.ToString)

        Catch ex As Exception
            If (Not blnAuto AndAlso Not gblnImportAuto) Then
                frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans la fonction importe. Détail : " & ControlChars.CrLf & ControlChars.CrLf & ex.Message, _
                        "Import/Export", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        Windows.Forms.MessageBoxDefaultButton.Button1)
            Else
                General.showMessageBoxImportAuto("Erreur lors de l'importation : " & ex.Message, _
                        "Import", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
            End If


        Finally
            If Not objConnImp Is Nothing Then
                objConnImp.Close()
            End If
        End Try

    End Sub

    '***********************************************************************************************************************************
    '* Fonction        : Renseigne_var_globales
    '* Description     : renseigne les variables globales du module
    '*       
    '* Date de creation: 29/07/2011
    '* Paramètres      :
    '*          ENTREE :    STRING  strModule : le nom du module
    '*          SORTIE :        /
    '*
    '* Retour         :         /
    '***********************************************************************************************************************************
    Private Sub Renseigne_var_globales(ByVal strModule As String)

        Select Case strModule


            Case "Clients"
                '---------------------------------------------------------------------------------------------------------------------------
                'NOM DES TABLES ET DES CHAMPS
                '---------------------------------------------------------------------------------------------------------------------------
                gstrNomTableCoord = "CLIENT"
                gstrNomTableDom = "DOMICILIATION_CLIENT"
                gstrNomTableSoc = "SOCIETE_CLIENT"
                gstrNomTableRep = ""
                gstrNomTableRem = ""

                gstrChampsBase = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_CB,DOC_CG,DOC_COMPTE,DOC_CLERIB,DOC_AGENCE".Split(",")
                gstrChampsBaseRem = Nothing

                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE DE CHAMPS DE LA TABLE CLIENT
                '---------------------------------------------------------------------------------------------------------------------------
                gintNbreChampsBaseTotal = 14
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 9
                gintIndiceChampsBaseRep = -1
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = -1
                gintIndiceChampsBaseRem = -1
                gintNbreChampsBaseCoord = 9
                gintNbreChampsBaseDom = 5
                gintNbreChampsBaseRep = -1
                gintNbreChampsBaseBqe = -1
                gintNbreChampsBaseRem = -1

                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE ET ORDRE DES CHAMPS DANS LE FICHIER SOURCE
                '---------------------------------------------------------------------------------------------------------------------------
                gstrChampsFichier = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_RIB,DOC_AGENCE".Split(",")
                gstrChampsFichierRem = Nothing

                'numéro du champs ou est placé le rib ou l'iban recherché dans la bdd pour 
                'afficher raison social correspondant dans la grille d'éditon des rapports
                gintPositionChampRIBIBAN = 9

                gintNbreChampsFichierTotal = 11
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 9
                gintIndiceChampsFichierRep = -1
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = -1
                gintIndiceChampsFichierRem = -1
                gintNbreChampsFichierCoord = 9
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = -1
                gintNbreChampsFichierRem = -1

                'nom du champs ID des tables client, domiciliation et société(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampId = "ID_CLIENT"

                'nom du champs ID des tables domiciliation, Repere(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampIdDom = "DOC_CODE"


            Case "bénéficiaires depuis fichier BIC/IBAN"

                '---------------------------------------------------------------------------------------------------------------------------
                'NOM DES TABLES ET DES CHAMPS
                '---------------------------------------------------------------------------------------------------------------------------
                gstrNomTableCoord = "BENEFICIAIRE"
                gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                gstrNomTableRep = "REPERE_BENEFICIAIRE"
                gstrNomTableRem = ""

                gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_CB,DOB_CG,DOB_COMPTE,DOB_CLERIB,DOB_AGENCE,BENEF_REPERE,BENEF_MONTANT,BENEF_MONNAIE,BENEF_LIBELLE,BENEF_REF".Split(",")
                gstrChampsBaseRem = Nothing

                gintNbreChampsBaseTotal = 17
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 7
                gintIndiceChampsBaseRep = 12
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = -1
                gintIndiceChampsBaseRem = -1
                gintNbreChampsBaseCoord = 7
                gintNbreChampsBaseDom = 5
                gintNbreChampsBaseRep = 5
                gintNbreChampsBaseBqe = -1
                gintNbreChampsBaseRem = -1


                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE ET ORDRE DES CHAMPS DANS LE FICHIER SOURCE
                '---------------------------------------------------------------------------------------------------------------------------
                gstrChampsFichier = "RAISON_SOCIALE,BIC,IBAN".Split(",")
                gstrChampsFichierRem = Nothing

                'numéro du champs ou est placé le rib ou l'iban recherché dans la bdd pour 
                'afficher raison social correspondant dans la grille d'éditon des rapports
                gintPositionChampRIBIBAN = 2

                gintNbreChampsFichierTotal = 3
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 0
                gintIndiceChampsFichierRep = 0
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = -1
                gintIndiceChampsFichierRem = -1
                gintNbreChampsFichierCoord = 0
                gintNbreChampsFichierDom = 0
                gintNbreChampsFichierRep = 0
                gintNbreChampsFichierRem = -1

                'nom du champs ID des tables client, domiciliation et société(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampId = "ID_BENEF"

                'nom du champs ID des tables domiciliation, Repere(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampIdDom = "DOB_CODE"


            Case "Bénéficiaires"

                '---------------------------------------------------------------------------------------------------------------------------
                'NOM DES TABLES ET DES CHAMPS
                '---------------------------------------------------------------------------------------------------------------------------
                gstrNomTableCoord = "BENEFICIAIRE"
                gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                gstrNomTableRep = "REPERE_BENEFICIAIRE"
                gstrNomTableRem = ""

                gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_CB,DOB_CG,DOB_COMPTE,DOB_CLERIB,DOB_AGENCE,BENEF_REPERE,BENEF_MONTANT,BENEF_MONNAIE,BENEF_LIBELLE,BENEF_REF".Split(",")
                gstrChampsBaseRem = Nothing

                gintNbreChampsBaseTotal = 17
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 7
                gintIndiceChampsBaseRep = 12
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = -1
                gintIndiceChampsBaseRem = -1
                gintNbreChampsBaseCoord = 7
                gintNbreChampsBaseDom = 5
                gintNbreChampsBaseRep = 5
                gintNbreChampsBaseBqe = -1
                gintNbreChampsBaseRem = -1


                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE ET ORDRE DES CHAMPS DANS LE FICHIER SOURCE
                '---------------------------------------------------------------------------------------------------------------------------
                gstrChampsFichier = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_RIB,DOB_AGENCE,BENEF_REPERE,BENEF_MONTANT,BENEF_MONNAIE,BENEF_LIBELLE,BENEF_REF".Split(",")
                gstrChampsFichierRem = Nothing

                'numéro du champs ou est placé le rib ou l'iban recherché dans la bdd pour 
                'afficher raison social correspondant dans la grille d'éditon des rapports
                gintPositionChampRIBIBAN = 7

                gintNbreChampsFichierTotal = 14
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 7
                gintIndiceChampsFichierRep = 9
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = -1
                gintIndiceChampsFichierRem = -1
                gintNbreChampsFichierCoord = 7
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = 5
                gintNbreChampsFichierRem = -1

                'nom du champs ID des tables client, domiciliation et société(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampId = "ID_BENEF"

                'nom du champs ID des tables domiciliation, Repere(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampIdDom = "DOB_CODE"

            Case "Destinataires"

                '---------------------------------------------------------------------------------------------------------------------------
                'NOM DES TABLES ET DES CHAMPS
                '---------------------------------------------------------------------------------------------------------------------------
                gstrNomTableCoord = "DESTINATAIRE"
                gstrNomTableDom = "DOMICILIATION_DESTINATAIRE"
                gstrNomTableSoc = "SOCIETE_DESTINATAIRE"
                gstrNomTableRep = "REPERE_DESTINATAIRE"
                gstrNomTableRem = ""

                gstrChampsBase = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_CB,DOD_CG,DOD_COMPTE,DOD_CLERIB,DOD_AGENCE,DEST_REPERE,DEST_MONTANT,DEST_MONNAIE,DEST_LIBELLE,DEST_REF,DEST_AUTO,DEST_PERIODICITE,DEST_PREMIER_AVP,DEST_NB_AVP,DEST_FIN_AVP,DEST_TOP_DATE".Split(",")
                gstrChampsBaseRem = Nothing

                gintNbreChampsBaseTotal = 23
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 7
                gintIndiceChampsBaseRep = 12
                gintIndiceChampsBaseAuto = 17
                gintIndiceChampsBaseBqe = -1
                gintIndiceChampsBaseRem = -1
                gintNbreChampsBaseCoord = 7
                gintNbreChampsBaseDom = 5
                gintNbreChampsBaseRep = 11
                gintNbreChampsBaseBqe = -1
                gintNbreChampsBaseRem = -1


                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE ET ORDRE DES CHAMPS DANS LE FICHIER SOURCE
                '---------------------------------------------------------------------------------------------------------------------------
                gstrChampsFichier = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_RIB,DOD_AGENCE,DEST_REPERE,DEST_MONTANT,DEST_MONNAIE,DEST_LIBELLE,DEST_REF,DEST_AUTO,DEST_PERIODICITE,DEST_PREMIER_AVP,DEST_NB_AVP,DEST_FIN_AVP,DEST_TOP_DATE".Split(",")
                gstrChampsFichierRem = Nothing

                'numéro du champs ou est placé le rib ou l'iban recherché dans la bdd pour 
                'afficher raison social correspondant dans la grille d'éditon des rapports
                gintPositionChampRIBIBAN = 7

                gintNbreChampsFichierTotal = 20
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 7
                gintIndiceChampsFichierRep = 9
                gintIndiceChampsFichierAuto = 14
                gintIndiceChampsFichierBqe = -1
                gintIndiceChampsFichierRem = -1
                gintNbreChampsFichierCoord = 7
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = 11
                gintNbreChampsFichierRem = -1

                'nom du champs ID des tables client, domiciliation et société(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampId = "ID_DEST"

                'nom du champs ID des tables domiciliation, Repere(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampIdDom = "DOD_CODE"


            Case "Virements"

                '---------------------------------------------------------------------------------------------------------------------------
                'NOM DES TABLES ET DES CHAMPS
                '---------------------------------------------------------------------------------------------------------------------------
                gstrNomTableCoord = "BENEFICIAIRE"
                gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                gstrNomTableRep = ""
                gstrNomTableRem = "VIREMENT"

                gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_CB,DOB_CG,DOB_COMPTE,DOB_CLERIB,DOB_AGENCE".Split(",")
                gstrChampsBaseRem = "BENEF_CODE,VIR_RS,VIR_AD1,VIR_AD2,VIR_CP,VIR_VILLE,VIR_TEL,VIR_CB,VIR_CG,VIR_COMPTE,VIR_CLERIB,VIR_AGENCE,VIR_MONTANT,VIR_MONNAIE,VIR_LIBELLE,VIR_REF,VIR_EXECUTION".Split(",")

                gintNbreChampsBaseTotal = 17
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 7
                gintIndiceChampsBaseRep = -1
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = -1
                gintIndiceChampsBaseRem = 12
                gintNbreChampsBaseCoord = 7
                gintNbreChampsBaseDom = 5
                gintNbreChampsBaseRep = -1
                gintNbreChampsBaseBqe = -1
                gintNbreChampsBaseRem = 5

                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE ET ORDRE DES CHAMPS DANS LE FICHIER SOURCE
                '---------------------------------------------------------------------------------------------------------------------------
                gstrChampsFichier = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_RIB,DOB_AGENCE".Split(",")
                gstrChampsFichierRem = "BENEF_CODE,VIR_RS,VIR_AD1,VIR_AD2,VIR_CP,VIR_VILLE,VIR_TEL,VIR_RIB,VIR_AGENCE,VIR_MONTANT,VIR_MONNAIE,VIR_LIBELLE,VIR_REF,VIR_EXECUTION".Split(",")

                'numéro du champs ou est placé le rib ou l'iban recherché dans la bdd pour 
                'afficher raison social correspondant dans la grille d'éditon des rapports
                gintPositionChampRIBIBAN = 7

                gintNbreChampsFichierTotal = 14
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 7
                gintIndiceChampsFichierRep = -1
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = -1
                gintIndiceChampsFichierRem = 9
                gintNbreChampsFichierCoord = 7
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = -1
                gintNbreChampsFichierRem = 5


                'nom du champs ID des tables client, domiciliation et société(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampId = "ID_BENEF"

                'nom du champs ID des tables domiciliation, Repere(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampIdDom = "DOB_CODE"

                gstrChampNumRem = "REV_NUM"

            Case "Prélèvements"

                '---------------------------------------------------------------------------------------------------------------------------
                'NOM DES TABLES ET DES CHAMPS
                '---------------------------------------------------------------------------------------------------------------------------
                gstrNomTableCoord = "DESTINATAIRE"
                gstrNomTableDom = "DOMICILIATION_DESTINATAIRE"
                gstrNomTableSoc = "SOCIETE_DESTINATAIRE"
                gstrNomTableRep = ""
                gstrNomTableRem = "PRELEVEMENT"

                gstrChampsBase = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_CB,DOD_CG,DOD_COMPTE,DOD_CLERIB,DOD_AGENCE".Split(",")
                gstrChampsBaseRem = "DEST_CODE,PRE_RS,PRE_AD1,PRE_AD2,PRE_CP,PRE_VILLE,PRE_TEL,PRE_CB,PRE_CG,PRE_COMPTE,PRE_CLERIB,PRE_AGENCE,PRE_MONTANT,PRE_MONNAIE,PRE_LIBELLE,PRE_REF,PRE_EXECUTION".Split(",")

                gintNbreChampsBaseTotal = 17
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 7
                gintIndiceChampsBaseRep = -1
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = -1
                gintIndiceChampsBaseRem = 12
                gintNbreChampsBaseCoord = 7
                gintNbreChampsBaseDom = 5
                gintNbreChampsBaseRep = -1
                gintNbreChampsBaseBqe = -1
                gintNbreChampsBaseRem = 5

                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE ET ORDRE DES CHAMPS DANS LE FICHIER SOURCE
                '---------------------------------------------------------------------------------------------------------------------------
                gstrChampsFichier = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_RIB,DOD_AGENCE".Split(",")
                gstrChampsFichierRem = "DEST_CODE,PRE_RS,PRE_AD1,PRE_AD2,PRE_CP,PRE_VILLE,PRE_TEL,PRE_RIB,PRE_AGENCE,PRE_MONTANT,PRE_MONNAIE,PRE_LIBELLE,PRE_REF,PRE_EXECUTION".Split(",")

                'numéro du champs ou est placé le rib ou l'iban recherché dans la bdd pour 
                'afficher raison social correspondant dans la grille d'éditon des rapports
                gintPositionChampRIBIBAN = 7

                gintNbreChampsFichierTotal = 14
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 7
                gintIndiceChampsFichierRep = -1
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = -1
                gintIndiceChampsFichierRem = 9
                gintNbreChampsFichierCoord = 7
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = -1
                gintNbreChampsFichierRem = 5

                'nom du champs ID des tables client, domiciliation et société(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampId = "ID_DEST"

                'nom du champs ID des tables domiciliation, Repere(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampIdDom = "DOD_CODE"

                gstrChampNumRem = "REP_NUM"

            Case "Effets"

                '---------------------------------------------------------------------------------------------------------------------------
                'NOM DES TABLES ET DES CHAMPS
                '---------------------------------------------------------------------------------------------------------------------------
                gstrNomTableCoord = "CLIENT"
                gstrNomTableDom = "DOMICILIATION_CLIENT"
                gstrNomTableSoc = "SOCIETE_CLIENT"
                gstrNomTableRep = ""
                gstrNomTableRem = "EFFET"

                gstrChampsBase = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_CB,DOC_CG,DOC_COMPTE,DOC_CLERIB,DOC_AGENCE".Split(",")
                gstrChampsBaseRem = "CLI_CODE,EFF_RS,EFF_AD1,EFF_AD2,EFF_CP,EFF_VILLE,EFF_TEL,EFF_REFTIRE,EFF_SIREN,EFF_CB,EFF_CG,EFF_COMPTE,EFF_CLERIB,EFF_AGENCE,EFF_MONTANT,EFF_MONNAIE,EFF_ACCEPT,EFF_REFTIREUR,EFF_CREATION,EFF_ECHEANCE".Split(",")

                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE DE CHAMPS DE LA TABLE CLIENT
                '---------------------------------------------------------------------------------------------------------------------------
                gintNbreChampsBaseTotal = 20
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 9
                gintIndiceChampsBaseRep = -1
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = -1
                gintIndiceChampsBaseRem = 14
                gintNbreChampsBaseCoord = 9
                gintNbreChampsBaseDom = 5
                gintNbreChampsBaseRep = -1
                gintNbreChampsBaseBqe = -1
                gintNbreChampsBaseRem = 6

                '---------------------------------------------------------------------------------------------------------------------------
                'NOMBRE ET ORDRE DES CHAMPS DANS LE FICHIER SOURCE
                '---------------------------------------------------------------------------------------------------------------------------
                gstrChampsFichier = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_RIB,DOC_AGENCE".Split(",")
                gstrChampsFichierRem = "CLI_CODE,EFF_RS,EFF_AD1,EFF_AD2,EFF_CP,EFF_VILLE,EFF_TEL,EFF_REFTIRE,EFF_SIREN,EFF_RIB,EFF_AGENCE,EFF_MONTANT,EFF_MONNAIE,EFF_ACCEPT,EFF_REFTIREUR,EFF_CREATION,EFF_ECHEANCE".Split(",")

                'numéro du champs ou est placé le rib ou l'iban recherché dans la bdd pour 
                'afficher raison social correspondant dans la grille d'éditon des rapports
                gintPositionChampRIBIBAN = 9

                gintNbreChampsFichierTotal = 17
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 9
                gintIndiceChampsFichierRep = -1
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = -1
                gintIndiceChampsFichierRem = 11
                gintNbreChampsFichierCoord = 9
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = -1
                gintNbreChampsFichierRem = 6

                'nom du champs ID des tables client, domiciliation et société(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampId = "ID_CLIENT"

                'nom du champs ID des tables domiciliation, Repere(ID_CLIENT, ID_BENEF,ID_DEST)
                gstrChampIdDom = "DOC_CODE"

                gstrChampNumRem = "REE_NUM"


        End Select

    End Sub

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui traite une ligne du fichier source pour un client, bénéficiaire ou destinataire :
    '/// elle construit les requetes de coordonnées, domiciliations, sociétés et repères à insérer
    '/// </summary>
    '/// <param name="strDonneesEnregistrement">STRING() : données de la ligne courante</param>
    '/// <param name="dataTableRecupCodeDomSoc">DATATABLE : coordonnées, domiciliations et sociétés déjà présentes en base</param>
    '/// <param name="dataTableRecupCodeDomRep">DATATABLE : repères déjà présents en base</param>
    '/// <param name="strMessageErreur">STRING : message d'erreur en retour</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '///------------------------------------------------------------------
    Private Function Traite_Cli_Dest_Benef_Fichier_Source(ByVal strDonneesEnregistrement() As String, _
                                                          ByVal dataTableRecupCodeDomSoc As DataTable, _
                                                          ByVal dataTableRecupCodeDomRep As DataTable, _
                                                          ByRef strSQLTransaction() As String, _
                                                          ByRef intNumRequete As Integer, _
                                                          ByRef CollectionRequetesDom As Specialized.ListDictionary, _
                                                          ByRef CollectionRequetesSoc As Specialized.ListDictionary, _
                                                          ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                                          ByVal intNumEnregCourant As Integer, _
                                                          ByRef strMessageErreur As String) As Boolean

        Dim strSQLRequeteCoordComm As String = ""
        Dim strSQLRequeteDomComm As String = ""
        Dim strSQLRequeteSocComm As String = ""
        Dim strSQLRequeteRepComm As String = ""
        Dim lstDataRow As DataRow()
        Dim Condition As String = ""
        Dim strTriDom As String = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"
        Dim intI As Integer
        Dim strNomChampErreur As String = ""

        Try
            'base de la requete des coordonnées
            strSQLRequeteCoordComm = "INSERT INTO " & gstrNomTableCoord & " (" & gstrChampsBase(gintIndiceChampsBaseCoord)
            For intI = gintIndiceChampsBaseCoord + 1 To gintIndiceChampsBaseCoord + gintNbreChampsBaseCoord - 1
                strSQLRequeteCoordComm = strSQLRequeteCoordComm & ", " & gstrChampsBase(intI)
            Next
            strSQLRequeteCoordComm &= ") VALUES ("

            'base de la requete des domiciliations
            strSQLRequeteDomComm = "INSERT INTO " & gstrNomTableDom & " (" & gstrChampsBase(gintIndiceChampsBaseDom)
            For intI = gintIndiceChampsBaseDom + 1 To gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1
                strSQLRequeteDomComm = strSQLRequeteDomComm & ", " & gstrChampsBase(intI)
            Next
            strSQLRequeteDomComm = strSQLRequeteDomComm & ", " & gstrChampId & ") VALUES ("

            'base de la requete des repères
            If gintNbreChampsBaseRep <> -1 Then
                strSQLRequeteRepComm = "INSERT INTO " & gstrNomTableRep & " (" & gstrChampsBase(gintIndiceChampsBaseRep)
                For intI = gintIndiceChampsBaseRep + 1 To gintIndiceChampsBaseRep + gintNbreChampsBaseRep - 1
                    strSQLRequeteRepComm = strSQLRequeteRepComm & ", " & gstrChampsBase(intI)
                Next
                strSQLRequeteRepComm = strSQLRequeteRepComm & ", " & gstrChampId & ", " & gstrChampIdDom & ") VALUES ("
            End If

            'base de la requete des sociétés
            strSQLRequeteSocComm = "INSERT INTO " & gstrNomTableSoc & " (SOC_CODE, " & gstrChampId & ") VALUES ("

            'Vérification de l'existence de la coordonnée dans la bdd
            Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'"
            lstDataRow = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)

            If lstDataRow IsNot Nothing AndAlso lstDataRow.Length <> 0 Then
                gstrMessageRapport = "Coordonnée déjà insérée"

                'Vérification de l'existence de la domiciliation pour la société
                Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                            "' AND RIB_ENTIER = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & _
                            "' AND SOC_CODE = '" & gstrNumSocImp & "'"
                Dim lstDataRowDom As DataRow() = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)

                If (lstDataRowDom Is Nothing OrElse lstDataRowDom.Length = 0) AndAlso _
                   Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) Then

                    If CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                        Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                                    "' AND RIB_ENTIER = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & "'"
                        lstDataRowDom = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)
                        If (lstDataRowDom Is Nothing OrElse lstDataRowDom.Length = 0) AndAlso _
                           Not Ajoute_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                            Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                        End If
                    Else
                        Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                                    "' AND SOC_CODE = '" & gstrNumSocImp & "'"
                        Dim lstDataRowSoc As DataRow() = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)

                        If lstDataRowSoc IsNot Nothing AndAlso lstDataRowSoc.Length <> 0 Then
                            If Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                            End If
                        Else
                            If Not CollectionRequetesSoc.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                                Inser_Requete_Soc(CollectionRequetesSoc, strSQLRequeteSocComm, strDonneesEnregistrement)
                            End If

                            Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                                        "' AND RIB_ENTIER = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & "'"
                            lstDataRowDom = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)
                            If (lstDataRowDom Is Nothing OrElse lstDataRowDom.Length = 0) AndAlso _
                               Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                            End If
                        End If
                    End If
                End If

            ElseIf Not CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                'nouvelle coordonnée : requetes coordonnée, domiciliation et société
                If Not Inser_Requete_Coord(strSQLTransaction, strSQLRequeteCoordComm, strDonneesEnregistrement, intNumRequete, strNomChampErreur) Then
                    Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                End If
                If Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                    Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                End If
                Inser_Requete_Soc(CollectionRequetesSoc, strSQLRequeteSocComm, strDonneesEnregistrement)
                intNumRequete += 1

            ElseIf Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) AndAlso _
                   Not Ajoute_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
            End If

            'traitement du repère
            If Not Test_et_Inser_Req_Rep(CollectionRequetesRep, strSQLRequeteRepComm, strDonneesEnregistrement, strNomChampErreur, dataTableRecupCodeDomRep) Then
                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Traite_Cli_Dest_Benef_Fichier_Source : " & ex.Message
            Return False
        End Try

    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui traite une ligne du fichier source BIC/IBAN pour un client, bénéficiaire ou destinataire :
    '/// elle construit les requetes de coordonnées, domiciliations, sociétés et repères à insérer
    '/// </summary>
    '/// <param name="strDonneesEnregistrement">STRING() : données de la ligne courante</param>
    '/// <param name="dataTableRecupCodeDomSoc">DATATABLE : coordonnées, domiciliations et sociétés déjà présentes en base</param>
    '/// <param name="dataTableRecupCodeDomRep">DATATABLE : repères déjà présents en base</param>
    '/// <param name="strMessageErreur">STRING : message d'erreur en retour</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '///------------------------------------------------------------------
    Private Function Traite_Cli_Dest_Benef_Fichier_Source_BICIBAN(ByVal strDonneesEnregistrement() As String, _
                                                                  ByVal dataTableRecupCodeDomSoc As DataTable, _
                                                                  ByVal dataTableRecupCodeDomRep As DataTable, _
                                                                  ByRef strSQLTransaction() As String, _
                                                                  ByRef intNumRequete As Integer, _
                                                                  ByRef CollectionRequetesDom As Specialized.ListDictionary, _
                                                                  ByRef CollectionRequetesSoc As Specialized.ListDictionary, _
                                                                  ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                                                  ByVal intNumEnregCourant As Integer, _
                                                                  ByRef strMessageErreur As String) As Boolean

        Dim strSQLRequeteCoordComm As String = ""
        Dim strSQLRequeteDomComm As String = ""
        Dim strSQLRequeteSocComm As String = ""
        Dim strSQLRequeteRepComm As String = ""
        Dim lstDataRow As DataRow()
        Dim Condition As String = ""
        Dim strTriDom As String = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"
        Dim intI As Integer
        Dim strNomChampErreur As String = ""

        Try
            'base de la requete des coordonnées
            strSQLRequeteCoordComm = "INSERT INTO " & gstrNomTableCoord & " (" & gstrChampsBase(gintIndiceChampsBaseCoord)
            For intI = gintIndiceChampsBaseCoord + 1 To gintIndiceChampsBaseCoord + gintNbreChampsBaseCoord - 1
                strSQLRequeteCoordComm = strSQLRequeteCoordComm & ", " & gstrChampsBase(intI)
            Next
            strSQLRequeteCoordComm &= ") VALUES ("

            'base de la requete des domiciliations
            strSQLRequeteDomComm = "INSERT INTO " & gstrNomTableDom & " (" & gstrChampsBase(gintIndiceChampsBaseDom)
            For intI = gintIndiceChampsBaseDom + 1 To gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1
                strSQLRequeteDomComm = strSQLRequeteDomComm & ", " & gstrChampsBase(intI)
            Next
            strSQLRequeteDomComm = strSQLRequeteDomComm & ", " & gstrChampId & ") VALUES ("

            'base de la requete des repères
            If gintNbreChampsBaseRep <> -1 Then
                strSQLRequeteRepComm = "INSERT INTO " & gstrNomTableRep & " (" & gstrChampsBase(gintIndiceChampsBaseRep)
                For intI = gintIndiceChampsBaseRep + 1 To gintIndiceChampsBaseRep + gintNbreChampsBaseRep - 1
                    strSQLRequeteRepComm = strSQLRequeteRepComm & ", " & gstrChampsBase(intI)
                Next
                strSQLRequeteRepComm = strSQLRequeteRepComm & ", " & gstrChampId & ", " & gstrChampIdDom & ") VALUES ("
            End If

            'base de la requete des sociétés
            strSQLRequeteSocComm = "INSERT INTO " & gstrNomTableSoc & " (SOC_CODE, " & gstrChampId & ") VALUES ("

            'Vérification de l'existence de la coordonnée dans la bdd
            Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'"
            lstDataRow = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)

            If lstDataRow IsNot Nothing AndAlso lstDataRow.Length <> 0 Then
                gstrMessageRapport = "Coordonnée déjà insérée"

                'Vérification de l'existence de la domiciliation pour la société
                Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                            "' AND RIB_ENTIER = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & _
                            "' AND SOC_CODE = '" & gstrNumSocImp & "'"
                Dim lstDataRowDom As DataRow() = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)

                If (lstDataRowDom Is Nothing OrElse lstDataRowDom.Length = 0) AndAlso _
                   Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) Then

                    If CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                        Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                                    "' AND RIB_ENTIER = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & "'"
                        lstDataRowDom = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)
                        If (lstDataRowDom Is Nothing OrElse lstDataRowDom.Length = 0) AndAlso _
                           Not Ajoute_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                            Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                        End If
                    Else
                        Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                                    "' AND SOC_CODE = '" & gstrNumSocImp & "'"
                        Dim lstDataRowSoc As DataRow() = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)

                        If lstDataRowSoc IsNot Nothing AndAlso lstDataRowSoc.Length <> 0 Then
                            If Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                            End If
                        Else
                            If Not CollectionRequetesSoc.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                                Inser_Requete_Soc(CollectionRequetesSoc, strSQLRequeteSocComm, strDonneesEnregistrement)
                            End If

                            Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & _
                                        "' AND RIB_ENTIER = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & "'"
                            lstDataRowDom = dataTableRecupCodeDomSoc.Select(Condition, strTriDom)
                            If (lstDataRowDom Is Nothing OrElse lstDataRowDom.Length = 0) AndAlso _
                               Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                            End If
                        End If
                    End If
                End If

            ElseIf Not CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then
                'nouvelle coordonnée : requetes coordonnée, domiciliation et société
                If Not Inser_Requete_Coord(strSQLTransaction, strSQLRequeteCoordComm, strDonneesEnregistrement, intNumRequete, strNomChampErreur) Then
                    Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                End If
                If Not Inser_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                    Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
                End If
                Inser_Requete_Soc(CollectionRequetesSoc, strSQLRequeteSocComm, strDonneesEnregistrement)
                intNumRequete += 1

            ElseIf Not Dom_assoc_a_Code_CollecDom(CollectionRequetesDom, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) AndAlso _
                   Not Ajoute_Requete_Dom(CollectionRequetesDom, strSQLRequeteDomComm, strDonneesEnregistrement, strNomChampErreur) Then
                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
            End If

            'traitement du repère
            If Not Test_et_Inser_Req_Rep(CollectionRequetesRep, strSQLRequeteRepComm, strDonneesEnregistrement, strNomChampErreur, dataTableRecupCodeDomRep) Then
                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Traite_Cli_Dest_Benef_Fichier_Source_BICIBAN" & ex.Message
            Return False
        End Try

    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui traite une ligne du fichier source pour une remise (effet, prélèvement ou virement)
    '/// et stocke la requete de la remise dans la collection de requetes
    '/// </summary>
    '/// <param name="strDonneesEnregistrement">STRING() : données de la ligne courante</param>
    '/// <param name="dataTableRecupCodeDomSocMontantDate">DATATABLE : remises non numérotées présentes en base</param>
    '/// <param name="CollectionRequetesRem">LISTDICTIONARY : collection des requetes de remise</param>
    '/// <param name="strMessageErreur">STRING : message d'erreur en retour</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '///------------------------------------------------------------------
    Private Function Traite_Eff_Pre_Vir_Fichier_Source(ByVal strDonneesEnregistrement() As String, _
                                                       ByVal dataTableRecupCodeDomSocMontantDate As DataTable, _
                                                       ByRef CollectionRequetesRem As Specialized.ListDictionary, _
                                                       ByVal intNumEnregCourant As Integer, _
                                                       ByRef strMessageErreur As String, _
                                                       ByVal objConnImp As OleDbConnection) As Boolean

        Dim strSQLRequeteRemComm As String = ""
        Dim Condition As String = ""
        Dim strTriDom As String = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"
        Dim intI As Integer
        Dim strNomChampErreur As String = ""

        Try
            'base de la requete des remises
            strSQLRequeteRemComm = "INSERT INTO " & gstrNomTableRem & " (" & gstrChampsBaseRem(gintIndiceChampsBaseCoord)
            For intI = gintIndiceChampsBaseCoord + 1 To gintIndiceChampsBaseRem + gintNbreChampsBaseRem - 1
                strSQLRequeteRemComm = strSQLRequeteRemComm & ", " & gstrChampsBaseRem(intI)
            Next
            strSQLRequeteRemComm = strSQLRequeteRemComm & ", SOC_CODE, " & gstrChampId & ", " & gstrChampIdDom & ") VALUES ("

            'Vérification de l'existence de la remise dans la bdd
            Condition = "RIB_REM_ENTIER = '" & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & _
                        "' AND SOC_CODE = '" & gstrNumSocImp & _
                        "' AND " & gstrChampsBaseRem(gintIndiceChampsBaseRem) & " = " & strDonneesEnregistrement(gintIndiceChampsFichierRem).Replace(",", ".") & _
                        " AND " & gstrChampsBaseRem(gintIndiceChampsBaseRem + gintNbreChampsBaseRem - 1) & _
                        IIf(Trim(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1)) = "", _
                            " IS NULL AND ", _
                            " = '" & strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1) & "' AND ") & _
                        gstrChampsBaseRem(gintIndiceChampsBaseCoord) & " = '" & strDonneesEnregistrement(gintIndiceChampsFichierCoord) & "'"
            Dim lstDataRowRem As DataRow() = dataTableRecupCodeDomSocMontantDate.Select(Condition, strTriDom)

            If lstDataRowRem.Length = 0 AndAlso _
               Not Rem_CollecRem(CollectionRequetesRem, _
                                 strDonneesEnregistrement(gintIndiceChampsFichierCoord), _
                                 strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2), _
                                 strDonneesEnregistrement(gintIndiceChampsFichierRem), _
                                 strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1)) AndAlso _
               Not Inser_Requete_Rem(CollectionRequetesRem, strSQLRequeteRemComm, strDonneesEnregistrement, strNomChampErreur, objConnImp) Then
                Throw New Exception(MessageErreur(1009, strNomChampErreur, (intNumEnregCourant + 2).ToString))
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Traite_Eff_Pre_Vir_Fichier_Source" & ex.Message
            Return False
        End Try

    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui formate correctement la données des insert sql suivant une base de données donnée sous
    '/// la forme d'une requette SQL insert au format <propriete1> = valeur1 et <propriete2 = valeur2 etc
    '/// </summary>
    '/// <remarks>
    '/// rajout interdiction d'inserer les donnees dans les tables coord et dom si profil "INTERDIR_GESTION_CLIENT = oui"
    '/// Cree le  : 09/08/2011
    '/// </remarks>
    '/// <param name="strSQLRequeteCoordComm">STRING: chaine de caractère contenant la requete SQL pour insérer les données (insert into truc ( champ1, champ2, etc) values ('))</param>
    '/// <param name="strDonneesEnregistrement">STRING(): Tableau contennant les données a insérer</param>
    '/// <param name="intnumRequete">INTEGER : Nombre de requêtes à inclurent dans la transaction</param>
    '/// <param name="strSQLTransaction">INTEGER : Tableau contennant les requêtes à inclurent</param>
    '/// <param name="strNomChampErreur">STRING : Donnée retour en cas de valeur incorrect, indique le champ qui a échéoué</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontée</returns>
    '///------------------------------------------------------------------
    Public Function Inser_Requete_Coord(ByRef strSQLTransaction() As String, _
                                        ByVal strSQLRequeteCoordComm As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByVal intnumRequete As Integer, _
                                        ByRef strNomChampErreur As String _
                                        ) As Boolean

        Dim intI As Integer
        Dim strNomChamp As String
        Dim strDonnee As String

        '-----AUGMENTATION DU NOMBRE DE LIGNES DE LA REQUETE
        ReDim Preserve strSQLTransaction(intnumRequete)

        'vérification des droits du profil
        If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
            General.addInformationRapport("Les coordonnées n'ont pas été insérées car le profil n'y est pas autorisé")
            Return True
        End If

        '-----CREATION REQUETE INSERT CLIENT
        strSQLTransaction(intnumRequete) = strSQLRequeteCoordComm

        For intI = gintIndiceChampsBaseCoord To gintIndiceChampsBaseCoord + gintNbreChampsBaseCoord - 1

            strDonnee = strDonneesEnregistrement(intI).Trim(" ")
            strNomChamp = gstrChampsBase(intI)

            'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
            If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
                strNomChampErreur = strNomChamp
                'on supprime la ligne de requete en cours
                ReDim Preserve strSQLTransaction(intnumRequete - 1)
                Return False
            End If

            If strDonnee = "" AndAlso strNomChamp <> "CLI_SIREN" Then strDonnee = " "

            'on insert dans la chaine SQL
            strSQLTransaction(intnumRequete) &= "'" & ChaineSQL(strDonnee) & "', "

        Next

        ' supprime la derniere virgule de la requete SQL
        strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete).Remove(strSQLTransaction(intnumRequete).Length - 2, 2) & ");"

        Return True

    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui modifie correctement la données des insert sql suivant une base de données donnée sous
    '/// la forme d'une requette SQL insert au format <propriete1> = valeur1 et <propriete2 = valeur2 etc
    '/// </summary>
    '/// <remarks>
    '/// rajout interdiction d'inserer les donnees dans les tables coord et dom si profil "INTERDIR_GESTION_CLIENT = oui"
    '/// Cree le  : 09/08/2011
    '/// </remarks>
    '/// <param name="strSQLRequeteDomComm">STRING: chaine de caractère contenant la requete SQL pour insérer les données (insert into truc ( champ1, champ2, etc) values ('))</param>
    '/// <param name="strDonneesEnregistrement">STRING(): Tableau contennant les données a insérer</param>
    '/// <param name="CollectionRequetesDom">COLLECTION : collection à remplir avec les requete</param>
    '/// <param name="strNomChampErreur">STRING : Donnée retour en cas de valeur incorrecte, indique le champ qui a échoué</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '///------------------------------------------------------------------
    Public Function Inser_Requete_Dom(ByRef CollectionRequetesDom As Specialized.ListDictionary, _
                                        ByVal strSQLRequeteDomComm As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByRef strNomChampErreur As String) As Boolean
        Dim strSQLRequeteDom As String

        'vérification des droits du profil
        If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
            Return True
        End If

        'creation d'un objet droplistbox pour stocker la clee primaire et la requetes SQL associé 
        Dim CollecRequetes As New Specialized.ListDictionary

        'création de la requete client dans la string strSQLRequeteDom
        strSQLRequeteDom = ""

        'création de la requete domiciliation
        If CreeRequeteSQLDom(strSQLRequeteDom, strDonneesEnregistrement, strSQLRequeteDomComm) = False Then
            'affiche erreur client 
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierDom)
            Return False
        End If

        CollecRequetes.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2).Trim(" "), strSQLRequeteDom)

        If Not (CollectionRequetesDom.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "))) Then
            'ajoute la requete associee a une cle primaire donnee a la collection
            CollectionRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "), CollecRequetes)
        End If


        Return True

    End Function


    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui ajoute une requette SQL à une liste de requete
    '/// </summary>
    '/// <param name="strSQLRequeteDomComm">STRING: chaine de caractère contenant la requete SQL pour insérer les données (insert into truc ( champ1, champ2, etc) values ('))</param>
    '/// <param name="strDonneesEnregistrement">STRING(): Tableau contennant les données a insérer</param>
    '/// <param name="CollectionRequetesDom">COLLECTION : collection à remplir avec les requete</param>
    '/// <param name="strNomChampErreur">STRING : Donnée retour en cas de valeur incorrecte, indique le champ qui a échoué</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '///------------------------------------------------------------------
    Public Function Ajoute_Requete_Dom(ByRef CollectionRequetesDom As Specialized.ListDictionary, _
                                        ByVal strSQLRequeteDomComm As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByRef strNomChampErreur As String) As Boolean

        Dim strSQLRequeteDom As String = ""
        Dim CollecRequetes As New Specialized.ListDictionary

        'creation d'un objet droplistbox pour stocker la clee primaire et la requetes SQL associé 
        CollecRequetes = CollectionRequetesDom.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord))

        'creation de la requete client dans la string strSQLRequeteDom
        If CreeRequeteSQLDom(strSQLRequeteDom, strDonneesEnregistrement, strSQLRequeteDomComm) = False Then
            strNomChampErreur = gstrChampsBase(gintIndiceChampsBaseDom)
            Return False
        End If

        CollecRequetes.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2).Trim(" "), strSQLRequeteDom)


        'modifie l'item asssocie a la reference primaire dans la collection de requete domiciliation
        CollectionRequetesDom.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetes

        Return True

    End Function


    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui modifie correctement la données des insert sql suivant une base de données donnée sous
    '/// la forme d'une requette SQL insert au format <propriete1> = valeur1 et <propriete2 = valeur2 etc
    '/// </summary>
    '/// <remarks>
    '/// rajout interdiction d'inserer les donnees dans les tables coord et dom si profil "INTERDIR_GESTION_CLIENT = oui"
    '/// Cree le  : 09/08/2011
    '/// </remarks>
    '/// <param name="strSQLRequeteRepComm">STRING: chaine de caractère contenant la requete SQL pour insérer les données (insert into truc ( champ1, champ2, etc) values ('))</param>
    '/// <param name="strDonneesEnregistrement">STRING(): Tableau contennant les données a insérer</param>
    '/// <param name="CollectionRequetesRep">COLLECTION : collection à remplir avec les requete</param>
    '/// <param name="strNomChampErreur">STRING : Donnée retour en cas de valeur incrorrect, indique le champ qui a échouee</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontree</returns>
    '///------------------------------------------------------------------
    Private Function Inser_Requete_Rep(ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                        ByVal strSQLRequeteRepComm As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByRef strNomChampErreur As String) As Boolean

        'vérification des droits du profil
        If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
            Return True
        End If

        'creation d'un objet droplistbox pour stocker la clee primaire et la requetes SQL associé 
        Dim ListeDesRep As New Specialized.ListDictionary
        Dim strSQLRequeteRep As String
        Dim CollecRequetes2 As New Specialized.ListDictionary

        'creation de la requete client dans la string strSQLRequeteDom
        strSQLRequeteRep = ""

        'creation de la requete client dans la string strSQLRequeteDom
        If CreeRequeteSQLRep(strSQLRequeteRep, _
                             strDonneesEnregistrement, _
                             strSQLRequeteRepComm, _
                             strNomChampErreur) = False Then

            Return False
        End If


        If Not CollectionRequetesRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) Then

            ''objet droplistbox pour stocker la clee primaire et la requetes SQL associé 
            CollecRequetes2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep).Trim(" "), strSQLRequeteRep)
            ListeDesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2).Trim(" "), CollecRequetes2)

            ''ajoute la requete associee a une cle primaire donnee a la collection
            CollectionRequetesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "), ListeDesRep)
        Else
            ''Récupération de la listdic liée à l'id coord
            ListeDesRep = CollectionRequetesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord))

            If Not ListeDesRep.Contains(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) Then

                ''si elle n'existe pas on la créé
                CollecRequetes2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRep)
                ListeDesRep.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2), CollecRequetes2)

                ''ajoute la requete associee a une cle primaire donnee a la collection
                CollectionRequetesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = ListeDesRep
            Else
                ''Récupération de la listdic liée à l'id dom
                CollecRequetes2 = ListeDesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2))

                If CollecRequetes2.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRep)) Then
                    strNomChampErreur = "collection de la fonction Ajoute_Requete_Rep"
                    Return False
                Else
                    ''si elle n'existe pas on l'ajoute
                    CollecRequetes2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRep), strSQLRequeteRep)
                    ListeDesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) = CollecRequetes2

                    ''ajoute la requete associee a une cle primaire donnee a la collection
                    CollectionRequetesRep.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = ListeDesRep
                End If
            End If
        End If

        Return True
    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui ajoute la requete société d'une coordonnée à la collection de requetes
    '/// </summary>
    '/// <param name="CollectionRequetesSoc">LISTDICTIONARY : collection à remplir avec les requetes</param>
    '/// <param name="strSQLRequeteSocComm">STRING : base de la requete SQL société</param>
    '/// <param name="strDonneesEnregistrement">STRING() : données de la ligne courante</param>
    '///------------------------------------------------------------------
    Public Sub Inser_Requete_Soc(ByRef CollectionRequetesSoc As Specialized.ListDictionary, _
                                 ByVal strSQLRequeteSocComm As String, _
                                 ByVal strDonneesEnregistrement() As String)

        'vérification des droits du profil
        If IsNothing(gProfil) OrElse DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) <> "oui" Then
            Dim strSQLRequeteSoc As String = strSQLRequeteSocComm & "'" & gstrNumSocImp & "', "

            If Not CollectionRequetesSoc.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" ")) Then
                CollectionRequetesSoc.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "), strSQLRequeteSoc)
            End If
        End If

    End Sub

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Crée une requete SQL pour insérer les données d'un enregistrement dans la table domiciliation
    '/// et la rajoute à une collection de requete 
    '/// <param name="strSQLRequetesCodeCree">STRING : Requete SQL a compléter</param>
    '/// <param name="strDonneesEnregistrement">STRING () : tableau de 4 STRINGS contennant les données a insérer</param>
    '/// <param name="strSQLRequeteDomComm">STRING : chaine de caractère contennant la base de la requete SQL pour insérer les données</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontée</returns>
    '/// <remarks>
    '/// Cree le  : 11/01/2007
    '/// === MODIFICATIONS ===
    '/// DATE        | DESCRIPTION
    '/// 15/05/2007  | modification pour traiter le montant sur 13 carac possible
    '/// 04/06/2007  | modification pour sortir les chaine vide ("") de la vérif angle
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function CreeRequeteSQLDom(ByRef strSQLRequetesCodeCree As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByVal strSQLRequeteDomComm As String) As Boolean

        Dim intJ As Integer
        Dim strDonnee As String
        Dim strNomChamp As String
        Dim strDonneeEcl(3) As String


        '-----CREATION REQUETE INSERT DOMICILIATION
        'vérification des données 
        strNomChamp = gstrChampsFichier(gintIndiceChampsFichierDom)
        strDonnee = strDonneesEnregistrement(gintIndiceChampsFichierDom).Trim(" ")

        'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
        If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
            Return False
        End If

        'la data reférence est eclatée en 4 groupes
        strDonneeEcl(0) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(0, 5).Trim(" ")
        strDonneeEcl(1) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(5, 5).Trim(" ")
        strDonneeEcl(2) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(10, 11).Trim(" ")
        strDonneeEcl(3) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(21, 2).Trim(" ")

        strSQLRequetesCodeCree = strSQLRequeteDomComm

        'les 4 premiers groupes sont inserés dans la requete 
        For intJ = 0 To 3
            strDonnee = strDonneeEcl(intJ).Trim(" ")
            strNomChamp = gstrChampsBase(gintIndiceChampsFichierDom + intJ)

            'insertion de la données dans la requete
            strSQLRequetesCodeCree &= "'" & ChaineSQL(strDonnee) & "', "

        Next

        'le dernier est un boolean (autorisation paiement) et est inséré 
        strDonnee = strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" ")

        If Verif_Validite_Donnees(gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1), strDonnee) = False Then
            Return False
        Else
            'insertion de la données dans la requete
            strSQLRequetesCodeCree &= "'" & ChaineSQL(strDonnee) & "', "
        End If

        Return True

    End Function


    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Crée une requete SQL pour insérer les données d'un enregistrement dans la table repere
    '/// et la rajoute à une collection de requete 
    '/// </summary>
    '/// <param name="strSQLRequeteRep">STRING : Requete SQL a compléter</param>
    '/// <param name="strDonneesEnregistrement">STRING () : tableau de  STRINGS contennant les données a insérer</param>
    '/// <param name="strSQLRequeteRepComm">STRING : chaine de caractère contennant la base de la requete SQL pour insérer les données</param>
    '/// <param name="strNomChampErreur">STRING : nom du champ destinataire de l'unicite dans la collection</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '/// <remarks>
    '/// Cree le  : 15/03/2007
    '/// === MODIFICATIONS ===
    '/// DATE        | DESCRIPTION 
    '/// 08/04/2008  | Modification de l'intégration du montant au format SQL
    '/// 25/04/2008  | idem 1ere modif dans le else du montant. Actuellement on consiedre 
    '///             | qu'il faut le remplacer dans une remise de type BQE (correction bug 11958).
    '/// 23/05/2008  | Traitement sachant que le champs =0 (avant on traite comme montant)
    '/// 19/09/2008  | Ajout du test du montant en remplacant "," par "." approprié
    '/// 22/12/2008  | Pb multiple condition dans Do while donc déplacement de la la boucle dans
    '///             | Une simple variable pour éviter de planter 
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function CreeRequeteSQLRep(ByRef strSQLRequeteRep As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByVal strSQLRequeteRepComm As String, _
                                       ByRef strNomChampErreur As String _
                                        ) As Boolean
        Dim strDonnee As String
        Dim strNomChamp As String


        ''----les remises sont associées aux domiciliations, pas aux comptes
        Dim intIndicateur As Integer = 0


        '---------------------------------------------------------------------------------------------
        'GESTION DES CHAMPS REPERES
        'Si la remise est associé à une domiciliation existante alors l'id de la domiciliation 
        'est stocké dans le champ DOB_CODE
        '"COMPÉTER_REPERES" traite les repères de type (0 ou " ") et (-1)

        Dim blnAuto As Boolean

        'on regarde les valeurs du champ auto
        If gintIndiceChampsFichierAuto <> "-1" AndAlso strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "-1" Then
            'Cas repère automatique, on prend les données dans le fichier
            blnAuto = True

        ElseIf gintIndiceChampsFichierAuto = "-1" OrElse strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "0" _
                                                  OrElse strDonneesEnregistrement(gintIndiceChampsFichierAuto) = " " Then
            'Cas repère manuel ou absent, on traite les données a NULL ou valeur par défaut
            blnAuto = False
        Else
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierAuto)
            Return False
        End If

        'création de la requete repere
        strSQLRequeteRep = strSQLRequeteRepComm

        If blnAuto Then
            '------------------------------------------------------------------------
            ' Auto true, on traite en prenant les données telles quelles

            'Etude des champs du repere dans le fichier
            For intIndicateur = gintIndiceChampsFichierRep To gintIndiceChampsFichierRep + gintNbreChampsFichierRep - 1

                strDonnee = strDonneesEnregistrement(intIndicateur).Trim(" ")
                strNomChamp = gstrChampsFichier(intIndicateur)

                'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
                If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
                    strNomChampErreur = strNomChamp
                    Return False
                End If

                Dim bChampOblig As Boolean
                Dim bDonneeModifiable As Boolean
                Dim strTypeChamp As String = ""
                Dim intTailleChamp As Integer

                'on récupère les infos du champ
                Recup_Info_Champ(strNomChamp, bChampOblig, bDonneeModifiable, strTypeChamp, intTailleChamp)

                If strDonnee = "" Then
                    strDonnee = " "
                End If


                If strTypeChamp = "dt" AndAlso strDonnee = " " Then
                    strSQLRequeteRep = strSQLRequeteRep & "NULL, "
                Else
                    'insertion du champ dans la requete
                    strSQLRequeteRep = strSQLRequeteRep & "'" & ChaineSQL(strDonnee) & "', "
                End If

            Next

        Else
            '------------------------------------------------------------------------
            'Repere non automatique: Etude du repere dans le fichier + num auto + Rempli le reste par NULL


            If gintIndiceChampsFichierAuto <> "-1" AndAlso _
                    (strDonneesEnregistrement(gintIndiceChampsFichierAuto) = "0" _
                    OrElse strDonneesEnregistrement(gintIndiceChampsFichierAuto) = " ") Then

                'Etude du repere dans le fichier
                For intIndicateur = gintIndiceChampsFichierRep To gintIndiceChampsFichierAuto - 1


                    strDonnee = strDonneesEnregistrement(intIndicateur).Trim(" ")
                    strNomChamp = gstrChampsFichier(intIndicateur)

                    'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
                    If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
                        strNomChampErreur = strNomChamp
                        Return False
                    End If

                    If strDonnee = "" Then
                        strDonnee = " "
                    End If

                    'insertion du champ dans la requete
                    strSQLRequeteRep = strSQLRequeteRep & "'" & ChaineSQL(strDonnee) & "', "

                Next

                strSQLRequeteRep = strSQLRequeteRep & " '0', NULL, NULL, NULL, NULL, NULL, "


            Else
                'Etude du repere dans le fichier
                For intIndicateur = gintIndiceChampsFichierRep To gintIndiceChampsFichierRep + gintNbreChampsFichierRep - 1


                    strDonnee = strDonneesEnregistrement(intIndicateur).Trim(" ")
                    strNomChamp = gstrChampsFichier(intIndicateur)

                    'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
                    If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
                        strNomChampErreur = strNomChamp
                        Return False
                    End If

                    If strDonnee = "" Then
                        strDonnee = " "
                    End If

                    'insertion du champ dans la requete
                    strSQLRequeteRep = strSQLRequeteRep & "'" & ChaineSQL(strDonnee) & "', "

                Next


            End If

        End If

        Return True

    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Crée une requete SQL pour insérer les données d'un enregistrement dans la table remise
    '/// et la rajoute à une collection de requete 
    '/// </summary>
    '/// <param name="strSQLRequeteRem">STRING : Requete SQL a compléter</param>
    '/// <param name="strDonneesEnregistrement">STRING () : tableau des données a insérer</param>
    '/// <param name="strSQLRequeteRemComm">STRING : chaine de caractère contennant la base de la requete SQL pour insérer les données</param>
    '/// <param name="strNomChampErreur">RETOUR : STRING : Donnée retour en cas de valeur incorrecte, indique le champ qui a échoué</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '/// <remarks>
    '/// Cree le  : 06/03/2007
    '/// === MODIFICATIONS ===
    '/// DATE        | DESCRIPTION
    '/// 18/05/2007  | prise en charge des checkbox dans la base à 0 ou -1 al'import des données
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function CreeRequeteSQLRem(ByRef strSQLRequeteRem As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByVal strSQLRequeteRemComm As String, _
                                        ByRef strNomChampErreur As String) As Boolean

        Dim intIndicateur As Integer
        Dim intTailleChamp As Integer

        Dim strDonnee As String
        Dim strNomChamp As String
        Dim strDonneeEcl(3) As String
        Dim bChampOblig As Boolean
        Dim bDonneeModifiable As Boolean

        'initialisation de la requete remise
        strSQLRequeteRem = strSQLRequeteRemComm

        For intIndicateur = gintIndiceChampsFichierCoord To gintIndiceChampsFichierCoord + gintNbreChampsFichierCoord - 1

            'initialisation donnees
            strDonnee = strDonneesEnregistrement(intIndicateur).Trim(" ")
            'initialisation nom de champs
            strNomChamp = gstrChampsFichierRem(intIndicateur)

            'verifie si les données sont vide, si le type et la taille sont correctes 
            If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
                strNomChampErreur = strNomChamp
                Return False
            End If

            If strDonnee = "" AndAlso strNomChamp <> "EFF_SIREN" Then
                strDonnee = " "
            End If

            'insertion de la données dans la requete
            strSQLRequeteRem = strSQLRequeteRem & "'" & ChaineSQL(strDonnee) & "', "

        Next

        '----- VERIFICATION DE RIB/ IBAN
        'initialisation donnees
        strNomChamp = gstrChampsFichierRem(gintIndiceChampsFichierDom)
        strDonnee = strDonneesEnregistrement(gintIndiceChampsFichierDom).Trim(" ")

        'verifie si les données sont vides, si le type et la taille sont correctes 
        If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
            strNomChampErreur = gstrChampsFichierRem(gintIndiceChampsFichierDom)
            Return False
        Else

            'la data reférence est eclatée en 4 groupes
            strDonneeEcl(0) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(0, 5).Trim(" ")
            strDonneeEcl(1) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(5, 5).Trim(" ")
            strDonneeEcl(2) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(10, 11).Trim(" ")
            strDonneeEcl(3) = strDonneesEnregistrement(gintIndiceChampsFichierDom).Substring(21, 2).Trim(" ")

            'les 4 premiers groupes sont inserés dans la requete 
            For intIndicateur = 0 To 3
                strDonnee = strDonneeEcl(intIndicateur).Trim(" ")
                strNomChamp = gstrChampsBaseRem(gintIndiceChampsFichierDom + intIndicateur)


                'insertion de la données dans la requete
                strSQLRequeteRem = strSQLRequeteRem & "'" & ChaineSQL(strDonnee) & "', "

            Next

            'le dernier est un boolean (autorisation paiement) et est inséré 
            strDonnee = strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" ")

            '----- VERIFICATION DE AUTORISATION

            If Verif_Validite_Donnees(gstrChampsBaseRem(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1), strDonnee) = False Then
                Return False
            Else

                'insertion de la données dans la requete
                strSQLRequeteRem = strSQLRequeteRem & "'" & ChaineSQL(strDonnee) & "', "

                For intIndicateur = gintIndiceChampsFichierRem To gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1
                    Dim strTypeDonnee As String = ""

                    strDonnee = strDonneesEnregistrement(intIndicateur).Trim(" ")
                    strNomChamp = gstrChampsFichierRem(intIndicateur)

                    'on verifie si les données sont vides, si le type et la taille correspondent a ceux du champ
                    If Verif_Validite_Donnees(strNomChamp, strDonnee) = False Then
                        strNomChampErreur = strNomChamp
                        Return False
                    End If

                    'on récupère les infos du champ
                    Recup_Info_Champ(strNomChamp, bChampOblig, bDonneeModifiable, strTypeDonnee, intTailleChamp)

                    If strDonnee = "" Then
                        strDonnee = " "
                    End If

                    If strTypeDonnee = "dt" AndAlso strDonnee = " " Then
                        strSQLRequeteRem = strSQLRequeteRem & "NULL, "
                    Else
                        'insertion du champ dans la requete
                        strSQLRequeteRem = strSQLRequeteRem & "'" & ChaineSQL(strDonnee) & "', "
                    End If


                Next

                Return True

            End If

        End If

    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui insert une requete remise dans une collection de requête
    '/// </summary>
    '/// <param name="CollectionRequetesRem">Collection : Collection à remplir avec les requetes</param>
    '/// <param name="strSQLRequeteRemComm">STRING : chaine de caractère contennant la requete SQL pour insérer les données</param>
    '/// <param name="strDonneesEnregistrement">STRING() : tableau des données a insérer</param>
    '/// <param name="strNomChampErreur">STRING : Donnée rétour en cas de valeur incorrecte, indique le champ qui a échoué</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '/// <remarks>
    '/// Cree le  : 06/03/2007
    '/// === MODIFICATIONS ===
    '/// DATE        | DESCRIPTION
    '/// 11/01/2008  | Prise en compte de la règle du rajout du temps local si possible par défaut
    '///             | - modif de la requete select....
    '/// 21/07/2008  | Optimisation de la consultation Bdd
    '/// </remarks>
    '///------------------------------------------------------------------
    Public Function Inser_Requete_Rem(ByRef CollectionRequetesRem As Specialized.ListDictionary, _
                                        ByVal strSQLRequeteRemComm As String, _
                                        ByVal strDonneesEnregistrement() As String, _
                                        ByRef strNomChampErreur As String, _
                                        ByVal objConnImp As OleDbConnection) As Boolean

        'creation d'un droplistbox pour stocker la clee primaire et le listbox de clef secondaire et requetes
        Dim CollecRequetes As New Specialized.ListDictionary
        Dim CollecRequetes2 As New Specialized.ListDictionary
        Dim CollecRequetes3 As New Specialized.ListDictionary


        Dim strSQLRequeteRemise As String = ""
        Dim strTable As String
        Dim strChampRIB As String
        Dim strChampID As String
        Dim strTypeDom As String
        Dim strCB As String
        Dim strCG As String
        Dim strCompte As String
        Dim strCle As String

        'création de la requete remise dans une string (avec le nom des champs pour ne pas avori des données inversés) 
        If CreeRequeteSQLRem(strSQLRequeteRemise, strDonneesEnregistrement, strSQLRequeteRemComm, strNomChampErreur) = False Then
            Return False
        End If

        Select Case gstrModuleImp
            Case "Virements"
                strTable = "BENEFICIAIRE"
                strChampRIB = "VIR_RIB"
                strChampID = "ID_BENEF"
                strTypeDom = "B"
            Case "Prélèvements"
                strTable = "DESTINATAIRE"
                strChampRIB = "PRE_RIB"
                strChampID = "ID_DEST"
                strTypeDom = "D"
            Case Else
                strTable = "CLIENT"
                strChampRIB = "EFF_RIB"
                strChampID = "ID_CLIENT"
                strTypeDom = "C"
        End Select


        With strDonneesEnregistrement(System.Array.IndexOf(gstrChampsFichierRem, strChampRIB))
            strCB = .Substring(0, 5)
            strCG = .Substring(5, 5)
            strCompte = .Substring(10, 11)
            strCle = .Substring(21, 2)
        End With

        Dim rs As DataTable = General.RecupererDonneesBase("SELECT " & strTable & "." & strChampID & " FROM " & strTable & " LEFT JOIN DOMICILIATION_" & strTable & " ON " & strTable & "." & strChampID & " = DOMICILIATION_" & strTable & "." & strChampID & " WHERE DO" & strTypeDom & "_CB = '" & ChaineSQL(strCB) & "' AND DO" & strTypeDom & "_CG = '" & ChaineSQL(strCG) & "' AND DO" & strTypeDom & "_COMPTE = '" & ChaineSQL(strCompte) & "' AND DO" & strTypeDom & "_CLERIB = '" & ChaineSQL(strCle) & "'", objConnImp)

        If IsNothing(rs) OrElse rs.Rows.Count = 0 Then
            'vérification des droits du profil
            If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                General.addInformationRapport("La remise n'a pas pu être importée car le bénéficiaire ou le destinataire sont inconnus")
                Return True
            End If
        End If

        If Not CollectionRequetesRem.Contains(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" ")) Then

            'ajout de la requete au dropdownlistbox 
            CollecRequetes3.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "), strSQLRequeteRemise)

            'ajout de la 1ere clef primaire et de la 2eme clef secondaire au droplist (combobox)
            CollecRequetes2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem).Trim(" "), CollecRequetes3)

            'ajout de la clef primaire  de la combobox à la coleection de clef 
            CollecRequetes.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2).Trim(" "), CollecRequetes2)

            'ajoute le droplist à la collection
            CollectionRequetesRem.Add(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "), CollecRequetes)
        Else

            'récupération de tous les cle montant liées à la clef prim domiciliation et de la requete 
            CollecRequetes = CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord))
            If IsNothing(CollecRequetes) Then
                CollecRequetes = New Specialized.ListDictionary
            End If


            If Not (CollecRequetes.Contains(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2))) Then

                'ajout de la requete au dropdownlistbox 
                CollecRequetes3.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "), strSQLRequeteRemise)

                'ajout de la 1ere clef primaire et de la 2eme clef secondaire au droplist (combobox)
                CollecRequetes2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem).Trim(" "), CollecRequetes3)

                'ajout de la clef primaire  de la combobox à la collection de clef 
                CollecRequetes.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2).Trim(" "), CollecRequetes2)

                'ajoute le droplist à la collection
                CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetes
            Else

                'récupération de tous les cle montant liées à la clef domicile et montant et de la requete 
                CollecRequetes2 = CollecRequetes.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2))

                If Not (CollecRequetes2.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRem))) Then

                    'ajout de la requete au dropdownlistbox 
                    CollecRequetes3.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "), strSQLRequeteRemise)

                    'ajout de la 1ere clef primaire et de la 2eme clef secondaire au droplist (combobox)
                    CollecRequetes2.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem).Trim(" "), CollecRequetes3)

                    'ajout de la clef primaire  de la combobox à la collection de clef 
                    CollecRequetes.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) = CollecRequetes2

                    'ajoute le droplist à la collection
                    CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetes
                Else
                    CollecRequetes3 = CollecRequetes2.Item(strDonneesEnregistrement(gintIndiceChampsFichierRem))

                    If (CollecRequetes3.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1))) Then
                        strNomChampErreur = "collection de la fonction Ajoute_Requete_Rem"
                        Return False
                    Else
                        If Not CollecRequetes3.Contains(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" ")) Then

                            'ajout de la requete au dropdownlistbox 
                            CollecRequetes3.Add(strDonneesEnregistrement(gintIndiceChampsFichierRem + gintNbreChampsFichierRem - 1).Trim(" "), strSQLRequeteRemise)

                            'ajout de la 1ere clef primaire et de la 2eme clef secondaire au droplist (combobox)
                            CollecRequetes2.Item(strDonneesEnregistrement(gintIndiceChampsFichierRem)) = CollecRequetes3

                            'ajoute le droplist à la collection
                            CollecRequetes.Item(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2)) = CollecRequetes2

                            CollectionRequetesRem.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord)) = CollecRequetes
                        End If
                    End If
                End If
            End If
        End If


        Return True

    End Function


#End Region

#Region "Integration des données dans la base de données"
    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui intègre dans la base cible les requetes des coordonnées, domiciliations,
    '/// sociétés, repères et remises
    '/// </summary>
    '/// <param name="strSQLTransaction">STRING() : requetes des coordonnées</param>
    '/// <param name="strMessageErreur">STRING : Message a renvoyer en cas de problème dans l'insertion</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '///------------------------------------------------------------------

    Private Function Integre_Donnees_Base_Cible_v2(ByVal objConnImp As OleDbConnection, _
                                               ByRef strSQLTransaction() As String, _
                                               ByRef CollectionRequetesDom As Specialized.ListDictionary, _
                                               ByRef CollectionRequetesSoc As Specialized.ListDictionary, _
                                               ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                               ByRef CollectionRequetesRem As Specialized.ListDictionary, _
                                               ByRef intEnrCoordCrees As Integer, _
                                               ByRef intEnrDomCrees As Integer, _
                                               ByRef intEnrSocCrees As Integer, _
                                               ByRef intEnrRepCrees As Integer, _
                                               ByRef intEnrRemCrees As Integer, _
                                               ByRef strMessageErreur As String) As Boolean


        Try


            'integration dans la base de coordonnées
            If Not strSQLTransaction Is Nothing AndAlso strSQLTransaction.Length > 0 Then
                If Not strSQLTransaction Is Nothing AndAlso strSQLTransaction.Length > 0 Then
                    intEnrCoordCrees = ExecuterTransaction(strSQLTransaction, objConnImp, Nothing, False)
                End If
            End If


            'integration dans la base des domiciliations
            If Integre_Donnees_Dom(objConnImp, CollectionRequetesDom, intEnrDomCrees, strMessageErreur) = False Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            'integration dans la base des Societes
            If Integre_Donnees_Soc(objConnImp, CollectionRequetesSoc, intEnrSocCrees, strMessageErreur) = False Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            'integration dans la base des Repere
            If Integre_Donnees_Rep(objConnImp, CollectionRequetesRep, intEnrRepCrees, strMessageErreur) = False Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            'integration dans la base des remises
            If Integre_Donnees_Rem(objConnImp, CollectionRequetesRem, intEnrRemCrees, strMessageErreur) = False Then
                Throw New Exception(MessageErreur(1009, strMessageErreur, ""))
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Base_Cible_v2" & ex.Message
            Return False
        End Try
    End Function

    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui boucle à travers la collection de requetes SQL pour insérer les requetes dans la base
    '/// </summary>
    '/// <param name="CollectionRequetesDom">Collection : collection contennant les requetes</param>
    '/// <param name="intEnrDomCrees">INTEGER : nombre d'enregistrement inséré dans la base des Domiciliations</param>
    '/// <param name="strMessageErreur">STRING : Message a renvoyer en cas de problème dans l'insertion</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '/// <remarks>
    '/// Cree le  : 12/02/2007
    '/// === MODIFICATIONS ===
    '/// DATE        | DESCRIPTION
    '/// 13/02/2007  | documentation de la fonction
    '/// 13/10/2008  | modif ds la recup RIB : SUITE REFONTE COMPOSANTS ClientGestion
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Integre_Donnees_Dom(ByVal objConnImp As OleDbConnection, _
                                            ByVal CollectionRequetesDom As Specialized.ListDictionary, _
                                            ByRef intEnrDomCrees As Integer, _
                                            ByRef strMessageErreur As String) As Boolean

        Dim IntijD As Integer
        Dim IntijD2 As Integer

        'declaration d'une collection de requete
        Dim CollectionDomADans As Specialized.ListDictionary

        ' '' 28/04/2008 - Optimisation du temps de consultation bdd 
        Dim dvView As DataView

        Try
            'test si la collection possède des données 
            If CollectionRequetesDom.Count <> 0 Then

                'def du tableau de requetes (tableau à 1 dimension)
                Dim strSQLTransaction() As String = Nothing

                IntijD = 0
                IntijD2 = 0
                'creation d'un dataview pour sort de la collection des domiciliations 
                dvView = Recuperer_DataView("SELECT " & gstrChampId & ", " & _
                                                gstrChampsBase(gintIndiceChampsBaseCoord) & _
                                                " FROM " & gstrNomTableCoord & ";", _
                                                gstrNomTableCoord, _
                                                objConnImp)
                dvView.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)

                'boucle sur chaque clef primaire domiciliation de la collection
                For Each DomCourant As DictionaryEntry In CollectionRequetesDom
                    Dim iMllCoordCree As Integer = -1

                    iMllCoordCree = dvView.Find(DomCourant.Key)

                    If iMllCoordCree <> -1 Then

                        'ajout d'une collection de requete dans le cas ou des requetes on été ajoutés à l'objet
                        CollectionDomADans = New Specialized.ListDictionary


                        'recuperation de la copie du tableau de requete de client
                        Dim lngIDCoord As Long
                        Dim strIDCoord As String
                        lngIDCoord = dvView(iMllCoordCree).Row.Item(gstrChampId)
                        strIDCoord = lngIDCoord.ToString
                        strIDCoord = "'" & strIDCoord & "');"

                        CollectionDomADans = DomCourant.Value

                        'la collection de requetes liés a la cle primaire domiciliation est insérées dans le tableau de requetes
                        ReDim Preserve strSQLTransaction(IntijD2 + CollectionDomADans.Count - 1)

                        'boucle a travers la collection de requetes associées à une domiciliation
                        For Each DomCouranttemp As DictionaryEntry In CollectionDomADans
                            strSQLTransaction(IntijD) = DomCouranttemp.Value & strIDCoord
                            IntijD += 1
                        Next

                        IntijD2 = IntijD

                    End If
                Next

                'execute la transaction SQL (ici, ajouter un test sur le nb d'enregistrement crees et ecrire le com rapport)
                intEnrDomCrees = Fonctions_gestion_bdd.ExecuterTransaction(strSQLTransaction, objConnImp, Nothing, False)
            End If
            Return True
        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Dom" & ex.Message
            Return False
        End Try

    End Function


    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui boucle à travers la collection de requetes SQL pour insérer les requetes dans la base
    '/// </summary>
    '/// <param name="CollectionRequetesSoc">Collection : collection contennant les requetes à inserer</param>
    '/// <param name="intEnrSocCrees">INTEGER : nombre d'enregistrement inséré dans la base des Sociétés</param>
    '/// <param name="strMessageErreur">STRING : Message a renvoyer en cas de problème dans l'insertion</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '/// <remarks>
    '/// Cree le  : 16/02/2007
    '/// === MODIFICATIONS ===
    '/// DATE        | DESCRIPTION
    '/// 13/02/2007  | documentation de la fonction
    '/// 13/10/2008  | modif ds la recup RIB : SUITE REFONTE COMPOSANTS ClientGestion
    '/// 16/01/2008  | Ajour condition sur code Soc gestion
    '/// 28/04/2008  | optimisation temps consommation Bdd en debut de developpement pour eviter
    '///             | de refaire une requete Sql pour chaque element de la boucle
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Integre_Donnees_Soc(ByVal objConnImp As OleDbConnection, _
                                         ByVal CollectionRequetesSoc As Specialized.ListDictionary, _
                                         ByRef intEnrSocCrees As Integer, _
                                         ByRef strMessageErreur As String) As Boolean

        Dim IntijD As Integer
        Dim IntijD2 As Integer
        Dim dvView As DataView

        Try
            'test si la collection possède des données 
            If CollectionRequetesSoc.Count <> 0 Then


                'def du tableau de requetes (tableau à 1 dimension)
                Dim strSQLTransaction() As String = Nothing

                IntijD = 0
                IntijD2 = 0
                ' '' 28/04/2008 - Optimisation du temps de consultation bdd en le faisant qu'une seul fois
                'creation d'un dataview pour sort de la collection des coordonnées 
                dvView = Recuperer_DataView("SELECT " & gstrChampId & ", " & _
                                                gstrChampsBase(gintIndiceChampsBaseCoord) & _
                                                " FROM " & gstrNomTableCoord & ";", _
                                                gstrNomTableCoord, _
                                                objConnImp)
                dvView.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)
                'boucle sur chaque clef primaire de la collection
                For Each SocCourant As DictionaryEntry In CollectionRequetesSoc

                    Dim iMllCoordCree As Integer = -1

                    iMllCoordCree = dvView.Find(SocCourant.Key)

                    If iMllCoordCree <> -1 Then
                        Dim lngIDCoord As Long
                        Dim strIDCoord As String
                        lngIDCoord = dvView(iMllCoordCree).Row.Item(gstrChampId)
                        strIDCoord = lngIDCoord.ToString
                        strIDCoord = "'" & strIDCoord & "');"
                        'ajout de la copie du tableau de requete de client
                        ReDim Preserve strSQLTransaction(IntijD2)
                        strSQLTransaction(IntijD) = SocCourant.Value & strIDCoord
                        IntijD += 1
                        'realise la condition pour a la prochaine boucle
                        IntijD2 = IntijD
                    End If
                Next

                'execute la transaction SQL (ici, ajouter un test sur le nb d'enregistrement crees et ecrire le com rapport)
                intEnrSocCrees = Fonctions_gestion_bdd.ExecuterTransaction(strSQLTransaction, objConnImp, Nothing, False)

            End If
            Return True
        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Soc" & ex.Message
            Return False
        End Try
    End Function


    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui boucle à travers la collection de requetes SQL pour insérer les requetes liées à la table repere dans la base
    '/// </summary>
    '/// <param name="CollectionRequetesRep">Collection : collection contennant les requetes Repere</param>
    '/// <param name="intEnrRepCrees">INTEGER : nombre d'enregistrement inséré dans la base des Repères</param>
    '/// <param name="strMessageErreur">STRING : Message a renvoyer en cas de problème dans l'insertion</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '/// <remarks>
    '/// Cree le  : 21/03/2007
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Integre_Donnees_Rep(ByVal objConnImp As OleDbConnection, _
                                         ByVal CollectionRequetesRep As Specialized.ListDictionary, _
                                         ByRef intEnrRepCrees As Integer, _
                                         ByRef strMessageErreur As String) As Boolean
        Dim IntijD As Integer
        Dim IntijD2 As Integer
        Dim dvView As DataView
        Try
            'test si la collection possède des données 
            If CollectionRequetesRep.Count <> 0 Then

                'def du tableau de requetes (tableau à 1 dimension)
                Dim strSQLTransaction() As String = Nothing

                IntijD = 0
                IntijD2 = 0
                ' '' 28/04/2008 - Optimisation du temps de consultation bdd en le faisant qu'une seul fois
                'creation d'un dataview pour sort de la collection des coordonnées 
                dvView = Recuperer_DataView("SELECT " & gstrChampId & ", " & _
                                                gstrChampsBase(gintIndiceChampsBaseCoord) & _
                                                " FROM " & gstrNomTableCoord & ";", _
                                                gstrNomTableCoord, _
                                                objConnImp)
                dvView.Sort = gstrChampsBase(gintIndiceChampsBaseCoord)
                'boucle sur chaque clef primaire de la collection
                For Each modCollec As DictionaryEntry In CollectionRequetesRep

                    Dim iMllCoordCree As Integer = -1

                    iMllCoordCree = dvView.Find(modCollec.Key)

                    If iMllCoordCree <> -1 Then
                        Dim collecRecup As New Specialized.ListDictionary


                        Dim lngIDCoord As Long
                        Dim strIDCoord As String
                        collecRecup = modCollec.Value
                        'ajout de la copie du tableau de requete de client
                        lngIDCoord = dvView(iMllCoordCree).Row.Item(gstrChampId)
                        strIDCoord = lngIDCoord.ToString

                        Dim DViewReq As DataView = Recuperer_DataView("SELECT " & gstrChampIdDom & ", " & _
                                                                            gstrChampsBase(gintIndiceChampsBaseDom) & "+ " & _
                                                                            gstrChampsBase(gintIndiceChampsBaseDom + 1) & "+ " & _
                                                                            gstrChampsBase(gintIndiceChampsBaseDom + 2) & "+ " & _
                                                                            gstrChampsBase(gintIndiceChampsBaseDom + 3) & _
                                                                              " AS RIB_ENTIER, " & _
                                                                            gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & _
                                                                            " FROM " & gstrNomTableDom & _
                                                                            " WHERE " & gstrNomTableDom & "." & gstrChampId & "=" & strIDCoord & ";", _
                                                                            gstrNomTableDom, _
                                                                            objConnImp)
                        DViewReq.Sort = "RIB_ENTIER"

                        'boucle a travers la collection de requetes associées à une domiciliation
                        For Each modCollecDom As DictionaryEntry In collecRecup
                            Dim lngIDDom As Long
                            Dim strIDDom As String
                            Dim oDom As DictionaryEntry
                            Dim iMllDomCree As Integer = -1


                            iMllDomCree = DViewReq.Find(modCollecDom.Key)
                            If iMllDomCree <> -1 Then

                                Dim lstRecup As New Specialized.ListDictionary

                                Dim dRowReq As DataRow

                                dRowReq = DViewReq(iMllDomCree).Row

                                If DViewReq.Count > 1 Then
                                    While (dRowReq("RIB_ENTIER") <> modCollecDom.Key)
                                        iMllDomCree += 1
                                        If iMllDomCree = DViewReq.Count Then
                                            Throw New SystemException("Erreur interne à la fonction Intègre_Donnees_Rep.")
                                        End If

                                        dRowReq = DViewReq(iMllDomCree).Row

                                    End While
                                End If


                                'récupération de l'identifiant de la domiciliation courante dans la BDD
                                lngIDDom = dRowReq.Item(gstrChampIdDom)
                                strIDDom = lngIDDom.ToString

                                Dim cursor As DictionaryEntry

                                For Each cursor In CType(modCollecDom.Value, Specialized.ListDictionary)

                                    oDom = cursor

                                    'ajout de la copie du tableau de requete de client
                                    ReDim Preserve strSQLTransaction(IntijD2)
                                    strSQLTransaction(IntijD) = oDom.Value & "'" & strIDCoord & "', '" & _
                                                                                                strIDDom & "');"

                                    IntijD += 1
                                    IntijD2 = IntijD
                                Next

                            End If

                        Next

                    End If

                Next


                intEnrRepCrees = Fonctions_gestion_bdd.ExecuterTransaction(strSQLTransaction, objConnImp, Nothing, False)

            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Rep" & ex.Message
            Return False
        End Try
    End Function


    '///-----------------------------------------------------------------
    '/// <summary>
    '/// Méthode qui boucle à travers la collection de requetes SQL pour insérer les requetes dans la base
    '/// </summary>
    '/// <param name="CollectionRequetesRem">Collection : collection contennant les requetes à inserer</param>
    '/// <param name="intEnrRemCrees">INTEGER : nombre d'enregistrement inséré dans la table REMISE (soit VIREMENT ou PRELEVEMENT)</param>
    '/// <param name="strMessageErreur">STRING : Message a renvoyer en cas de problème dans l'insertion</param>
    '/// <returns>BOOLEAN : vrai si aucune erreur rencontrée</returns>
    '/// <remarks>
    '/// Cree le  : 23/03/2007
    '/// </remarks>
    '///------------------------------------------------------------------
    Private Function Integre_Donnees_Rem(ByVal objConnImp As OleDbConnection, _
                                        ByVal CollectionRequetesRem As Specialized.ListDictionary, _
                                        ByRef intEnrRemCrees As Integer, _
                                        ByRef strMessageErreur As String) As Boolean
        Try
            'definition des variables
            Dim IntijD As Integer
            Dim IntijD2 As Integer
            Dim dVRemTab As DataView

            'test si la collection possède des données 
            If CollectionRequetesRem.Count <> 0 Then

                'def du tableau de requetes (tableau à 1 dimension)
                Dim strSQLTransaction() As String = Nothing

                IntijD = 0
                IntijD2 = 0

                '' 28/04/2008 - Optimisation du temps de consultation bdd en le faisant qu'une seul fois
                'creation d'un dataview pour sort de la collection des Remises 
                dVRemTab = Recuperer_DataView("SELECT " & gstrChampId & ", " & _
                                                gstrChampsBaseRem(gintIndiceChampsBaseCoord) & _
                                                " FROM " & gstrNomTableCoord & ";", _
                                                gstrNomTableCoord, _
                                                objConnImp)
                dVRemTab.Sort = gstrChampsBaseRem(gintIndiceChampsBaseCoord)

                Dim lngIDCoord As Long
                Dim strIDCoord As String

                'boucle sur chaque coordonnée de la collection
                For Each modCollec As DictionaryEntry In CollectionRequetesRem

                    Dim iMllCoordCree As Integer = -1

                    iMllCoordCree = dVRemTab.Find(modCollec.Key)
                    If iMllCoordCree <> -1 Then

                        Dim collecRecup As New Specialized.ListDictionary

                        collecRecup = modCollec.Value

                        'récupération de la requete de la coordonnée (beneficiaire ou Destinataire ou client)
                        lngIDCoord = dVRemTab(iMllCoordCree).Row.Item(gstrChampId)
                        strIDCoord = lngIDCoord.ToString

                        Dim DViewReq As DataView = Recuperer_DataView("SELECT " & gstrChampIdDom & ", " & _
                                                                        gstrChampsBase(gintIndiceChampsBaseDom) & "+ " & _
                                                                        gstrChampsBase(gintIndiceChampsBaseDom + 1) & "+ " & _
                                                                        gstrChampsBase(gintIndiceChampsBaseDom + 2) & "+ " & _
                                                                        gstrChampsBase(gintIndiceChampsBaseDom + 3) & _
                                                                            " AS RIB_ENTIER, " & _
                                                                        gstrChampsBase(gintIndiceChampsBaseDom + gintNbreChampsBaseDom - 1) & _
                                                                        " FROM " & gstrNomTableDom & _
                                                                        " WHERE " & gstrNomTableDom & "." & gstrChampId & "=" & strIDCoord & ";", _
                                                                        gstrNomTableDom, _
                                                                        objConnImp)
                        DViewReq.Sort = "RIB_ENTIER"

                        'boucle à travers la collection de requete des remises pour une coordonnées donnée
                        For Each modCollecDom As DictionaryEntry In collecRecup

                            Dim iMllDomCree As Integer = -1

                            Dim collecRecupRem As New Specialized.ListDictionary
                            Dim strIDdom As String
                            Dim lngIDdom As Long

                            iMllDomCree = DViewReq.Find(modCollecDom.Key)
                            If iMllDomCree <> -1 Then

                                collecRecupRem = modCollecDom.Value

                                lngIDdom = DViewReq(iMllDomCree).Row.Item(gstrChampIdDom)
                                strIDdom = lngIDdom.ToString


                                Dim cursorRem As DictionaryEntry


                                'boucle à travers la collection de requetes pour une coordonnée et une domiciliation associés
                                For Each cursorRem In collecRecupRem

                                    Dim CollecRecupNum As New Specialized.ListDictionary
                                    Dim cursorNum As DictionaryEntry

                                    CollecRecupNum = cursorRem.Value

                                    'boucle à travers la collection de requetes pour une coordonnée, une domiciliation et un montant associés
                                    For Each cursorNum In CollecRecupNum

                                        'ajout de la copie du tableau de requete de client
                                        ReDim Preserve strSQLTransaction(IntijD2)
                                        strSQLTransaction(IntijD) = cursorNum.Value _
                                                                                        & "'" & gstrNumSocImp & "', '" _
                                                                                        & strIDCoord & "', '" _
                                                                                        & strIDdom & "');"

                                        'realise la condition pour a la prochaine boucle
                                        IntijD += 1
                                        IntijD2 = IntijD
                                    Next

                                Next

                            End If

                        Next

                    End If

                Next


                intEnrRemCrees = Fonctions_gestion_bdd.ExecuterTransaction(strSQLTransaction, objConnImp, Nothing, False)
            End If

            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Rem" & ex.Message
            Return False
        End Try
    End Function

    Public Function Test_et_Inser_Req_Rep(ByRef CollectionRequetesRep As Specialized.ListDictionary, _
                                           ByVal strSQLRequeteRepComm As String, _
                                           ByVal strDonneesEnregistrement() As String, _
                                           ByRef strNomChampErreur As String, _
                                           ByVal dataTableRecupCodeDomRep As DataTable) As Boolean

        'test la presence d'un repere 
        If gintNbreChampsBaseRep <> -1 AndAlso _
           Trim(strDonneesEnregistrement(gintIndiceChampsFichierRep)) <> "" Then

            Dim lstDataRow As DataRow()
            Dim Condition As String
            Dim strTriDom As String = gstrChampsBase(gintIndiceChampsBaseCoord) & " ASC"


            'Vérification de l'existence du repère dans bdd
            Condition = gstrChampsBase(gintIndiceChampsBaseCoord) & " = '" _
                        & strDonneesEnregistrement(gintIndiceChampsFichierCoord) _
                        & "' AND RIB_ENTIER = '" _
                        & strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2) & "'" _
                        & " AND " & gstrChampsBase(gintIndiceChampsBaseRep) & " = '" _
                        & strDonneesEnregistrement(gintIndiceChampsFichierRep) & "'"

            lstDataRow = dataTableRecupCodeDomRep.Select(Condition, strTriDom)


            If lstDataRow Is Nothing OrElse lstDataRow.Length = 0 Then
                If Not Rep_assoc_a_Dom_CollecRep(CollectionRequetesRep, strDonneesEnregistrement(gintIndiceChampsFichierCoord), strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 2), strDonneesEnregistrement(gintIndiceChampsFichierRep)) Then
                    'enregistration des requetes reperes
                    If Not Inser_Requete_Rep(CollectionRequetesRep, strSQLRequeteRepComm, strDonneesEnregistrement, strNomChampErreur) Then
                        Return False
                    End If
                End If
            End If

        End If

        Return True
    End Function


#End Region

#Region "FONCTIONS UTILITAIRES"

    'double les apostrophes d'une valeur placée entre apostrophes dans une requete SQL
    Private Function ChaineSQL(ByVal strValeur As String) As String
        If strValeur Is Nothing Then
            Return strValeur
        End If
        Return strValeur.Replace("'", "''")
    End Function

    Public Function FormaterMontantSQL(ByVal strMontant As String) As String
        Try
            strMontant = Decimal.Parse(strMontant).ToString
        Catch ex As Exception

        End Try

        Return strMontant.Replace(",", ".").Replace(" ", "")
    End Function

#End Region

End Module
