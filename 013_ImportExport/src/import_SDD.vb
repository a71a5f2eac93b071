Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Microsoft.SqlServer.Server
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.Data
Imports System.Data.SqlClient

Partial Public Module import_SDD

    ''' <summary>
    ''' This is reloaded from the INI file at each import start, with a default of "True".
    ''' Boolean.Parse throws on any other text there.
    ''' </summary>
    Private _blnGestionAutoCycleVieMandat As Boolean = False      'Cette variable controle l'activation automatique de la gestion automatique du cycle de vie des mandats
    Private _ListeRemisesInsert As New List(Of CLSRequeteInsert)  'Cette liste garde en mémoire les remises créées pour pouvoir y mettre ultérieurement les ID de mandats
    Private _intNbMandatCrees As Integer = 0                      'Ce compteur mémorise le nombre de mandats créés
    Private _strNomProfil As String = String.Empty                'Ce champ mémorise le profil associé au mandat, il sert pour savoir où ajouter le champ associé au mandat

    Public gListeICSSocieteEnCours As List(Of String)        'Cette liste contient la liste des ICS
    Public gConnexionBIC As OleDbConnection                              'Connexion à la base BIC
    Public gConnexionSwiftBicPlusIBAN As OleDbConnection        'Connexion à la base SwiftBicPlusIBAN

    Public gstrCodeBic As String = Nothing                        'Code BIC de l'adhérent
    Public gstrIBAN As String = Nothing                           'IBAN de l'adhérent
    Public gstrAgence As String = Nothing                         'Agence de l'adhérent

    Public intEnrMandatsCrees As Integer = -1                          'Numéro du dernier mandat créé
    Public Liste_Enregistrements As List(Of String) = New List(Of String)   'Variable globale mémorisant la liste des enregistrements
    Public gIntMandatsCrees As Integer = 0                         'Nombre de mandats créés lors de l'import

    Public gListeRequetesInsertDomiciliations As List(Of CLSRequeteInsert) = New List(Of CLSRequeteInsert)          'cette liste contient des requêtes insert, avec leur table et leurs champs, pour les domiciliations
    Public gListeRequetesInsertRemises As List(Of CLSRequeteInsert) = New List(Of CLSRequeteInsert)        'Cette liste contient des requêtes insert, avec leur table et leurs champs, pour les remises

    ''' <summary>
    ''' This list is recreated at each import, so amended mandates from an earlier run are not
    ''' carried over.
    ''' </summary>
    Private _lstMandatsAmendes As List(Of String) = New List(Of String)    'Cette variable contient la liste des mandats amendés par l'import

    Public gListeEnregistrements As List(Of String()) = New List(Of String())     'Cette liste contient les enregistrements à importer
    Public gListeLignes As List(Of String) = New List(Of String)   'Cette liste contient chaque ligne du fichier
    '---------------------------------------------------------------------------------
    Private gRecapitulatif As List(Of clsRecapRapport) = New List(Of clsRecapRapport)   'Ces variables contiennent les informations pour créer le rapport
    ''' <summary>
    ''' This selects which module database (B2B or CORE) receives the final commit.
    ''' </summary>
    Private blnIsB2B As Boolean = False            ' Depuis la prise en charge du B2B ce champs est utilisé pour savoir quelle Connexion à la base à utiliser
    'Cette sub importe un fichier SDD dans la Base de Données BPEuro
    Public Sub importe_SDD(ByVal FormAttenteImport As FormAttenteUtilisateur, ByVal strTypeImportPP As String, ByVal strModeSDDPP As String)

        '****************************************************************************
        '                           Paramètres
        '****************************************************************************
        'Param<FormAttenteImport> : C'est le formulaire englobant la progressbar principale
        'Param<strTypeImportPP> : C'est le type d'import
        'Param<strModeSDDPP> : C'est le mode SDD CORE ou B2B

        'Est ce que la gestion du cycle de vie des mandats est active?
        _blnGestionAutoCycleVieMandat = Boolean.Parse(TurboDLL.GestionDesFichiersIni.LireFichierINI(TurboDLL.GestionDesFichiersIni.gstrPathBPEuroIni, "IMPEXP", "GestionAutoCycleMandat", "True"))

        'Ce tableau contient la liste des mandats amendés
        _lstMandatsAmendes = New List(Of String)()

        FormAttenteImport.clsDonneesUtilisateur.textTitreProgression = "Import de prélèvement SEPA"

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Initialisation des variables"
        ' The same clsDonneesUtilisateur instance is sent each time, so the label must be set
        ' before each ReportProgress call.
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Dim strDestinataireMessageErreur As String

        ' Each step has its own Try. An exception is logged and rethrown, so the following
        ' steps and the final commit are skipped.
        Try
            'On initialise toutes les variables nécessaires à l'import
            initialiserVariables()
        Catch ex As Exception
            ' GetCurrentMethod returns importe_SDD here. The failing step is identified only by
            ' the literal text.
            General.wLog("Erreur bloquante dans initialiserVariables : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Récupération des ICS de la société en cours"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            ' Cette variable détaille la liste des ICS applicable à la société en cours
            getListeICSSocieteEnCours()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans getListeICSSocieteEnCours : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Récupération des variables globales"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            '--------------------------------------------------------------------
            'Renseignement des variables globales
            Renseigne_var_globales_SDD("")
        Catch ex As Exception
            General.wLog("Erreur bloquante dans Renseigne_var_globales_SDD : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Connexion à la base SEPA_DD"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            '-------------------------------------------------------------------
            'Connexion à la base SEPA_DD
            connexionBDD()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans connexionBDD : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Analyse du fichier à importer"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            '-------------------------------------------------------------------
            'Parsage du fichier SDD dans une liste
            parseFichierSDD()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans parseFichierSDD : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        ' This first report step only starts the report through creerRapport. The full report is
        ' written after all insertions.
        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Génération du rapport"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            'Ecriture du début du rapport dans une DataTable
            creerRapport()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans creerRapport : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Test des champs"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            '-------------------------------------------------------------------
            testerChamps(FormAttenteImport)
        Catch ex As Exception
            General.wLog("Erreur bloquante dans testerChamps : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Insertion des banques"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            insereBanques(FormAttenteImport)
        Catch ex As Exception
            General.wLog("Erreur bloquante dans insereBanques : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Insertion des destinataires"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        ' insereDestinataires reports failure through its return value and this ByRef message
        ' instead of throwing. It is called outside any Try, so an exception from it would leave
        ' importe_SDD before the commit.
        strDestinataireMessageErreur = String.Empty
        If insereDestinataires(FormAttenteImport, strDestinataireMessageErreur) = False Then
            General.wLog("Erreur bloquante lors de l'insertion des destinataires SDD : " & strDestinataireMessageErreur)
            Throw New Exception("Erreur bloquante lors de l'insertion des destinataires SDD : " & strDestinataireMessageErreur)
        End If


        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Insertion des domiciliations"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            '--------------------------------------------------------------
            'Insertion des domiciliations / Tiers
            insereDomiciliations(FormAttenteImport)
        Catch ex As Exception
            General.wLog("Erreur bloquante dans insereDomiciliations : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Insertion des mandats"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            '--------------------------------------------------------------
            'Insertion des mandats
            insereMandats()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans insereMandats : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Insertion des groupes"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            '--------------------------------------------------------------
            'Insertion des groupes de prélèvements
            insereGroupesPrelevements(FormAttenteImport)
        Catch ex As Exception
            General.wLog("Erreur bloquante dans insereGroupesPrelevements : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Insertion des prélèvements"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
        Try
            '--------------------------------------------------------------
            'Insertion des prélèvements
            inserePrelevements(FormAttenteImport)
        Catch ex As Exception
            General.wLog("Erreur bloquante dans inserePrelevements : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Génération du rapport"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)

        Try
            ' The report is written before the transaction is committed, so it describes data that
            ' is not yet committed.
            General.ecrireRapport(FormAttenteImport, Main.gRapport, gRecapitulatif)
        Catch ex As Exception
            General.wLog("Erreur bloquante dans ecrireRapport : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Throw
        End Try

        'Une fois terminé Commit de l'import
        TurboDLL.BaseDeDonnees.CommitTransaction(If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()))

    End Sub

    'Cette fonction compare le nom d'un champ à la liste des champs existants et donc de leur nettoyage propre:

    '******************************************************************************
    '                    Paramètres de la fonction
    '******************************************************************************
    'Param<strNomChamp> : C'est le champ dont on veut savoir les informations liées
    'Param<strDonnee> : C'est le champ qui contient les informations fournies par le fichier SDD, il a pu être modifié par cette méthode du au fait que la fonction nettoyage a été appelée
    'return : Renvoie faux si une donnée obligatoire est incorrecte et que cela empêche la poursuite de l'import pour un mandat donné
    '*****************************************************************************

    'Variables locales
    Private Function Verif_Validite_Donnees_SDD(ByVal strNomChamp As String, ByRef strDonnee As String) As Boolean

        'Gestion d'erreur
        Try
            Dim bDonneeModifiable As Boolean 'Cette variable mémorise si la donnée dans le SDD est modifiable
            Dim bDonneePresent As Boolean 'Cette variable mémorise si la donnée doit être présente dans le SDD
            Dim strFiltre As String = ""
            Dim intLongueur As Integer

            ' The flags and lengths used below come from Recup_Info_Champ_SDD. If it leaves them
            ' unset, the defaults are False, "" and 0.
            Recup_Info_Champ_SDD(strNomChamp, bDonneePresent, bDonneeModifiable, strFiltre, intLongueur)

            'Conditions Limites
            'We don't check the MANDAT_REF when a TPE or format E mandat create BPEuro reference
            If (strNomChamp.Contains("MANDAT_REF")) Then
                Return True
            End If

            'Cas numero 1 : La donnée est vide alors qu'elle doit être présente, le test est faux
            If strDonnee.Trim(" "c) = "" AndAlso bDonneePresent Then
                Return False
            End If

            'Cas numero 2 : La donnée ne respecte pas la norme et n'est pas modifiable
            If Nettoyage_Donnee_SDD(strDonnee, intLongueur, strFiltre, bDonneeModifiable) = False AndAlso bDonneeModifiable = False Then
                If bDonneePresent Then
                    Return False
                End If
                ' An optional field that is not modifiable and fails the norm is blanked rather
                ' than rejected. The Finally block turns this " " into "".
                strDonnee = " "
            End If

            'Cas numero 3 : La donnée a été vidée par le nettoyage alors qu'elle doit être présente
            If strDonnee.Trim(" "c) = "" AndAlso bDonneePresent Then
                Return False
            End If

            'Cas numéro 4 : Toutes les vérifications ont réussis, le test est vrai alors qu'il soit modifié ou non
            Return True
        Catch ex As Exception
            ' The original exception is wrapped, so callers catch a plain Exception whose message
            ' embeds the inner message and stack trace.
            Throw New Exception("Erreur bloquante dans " & System.Reflection.MethodInfo.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
        Finally
            ' This runs on every exit, including the early Returns. A placeholder " " set during
            ' cleaning therefore reaches the caller as an empty string, and surrounding spaces are
            ' always removed from the returned data.
            strDonnee = strDonnee.Trim()
        End Try
    End Function

    'Cette fonction nettoie la donnée inscrite dans les paramètres
    '*****************************************************************************
    '                              Paramètres de la fonction
    '*****************************************************************************
    'Param<strDonnee> : C'est le string à traiter, il est modifié par la fonction elle-même
    'Param<intTailleChamp> : C'est la taille du champ dans le fichier SDD, sachant que la donnée ne doit normalement pas
    'dépasser sa taille
    'Param<strTypeDonnee> : C'est le type de la donnée, il détermine le nettoyage à appliquer
    'Param<bDonneeModifiable> : Cette variable indique si la donnée peut être modifiée par cette fonction
    'return : Renvoie faux si la donnée ne respecte pas les normes SEPA
    '******************************************************************************

    'Variables locales
    Private Function Nettoyage_Donnee_SDD(ByRef strDonnee As String, intTailleChamp As Integer, strTypeDonnee As String, bDonneeModifiable As Boolean) As Boolean

        'On initialise le nettoyage à vrai, il passera à faux si la donnée ne respecte pas les normes SEPA
        Dim blnNettoyageOk As Boolean = True
        ' The space is part of the allowed set, so spaces are never replaced.
        Dim strCaracteresSpeciaux As String = " *.-/)(" 'Chaine de caractère contenant les caractères spéciaux autorisés par le format SDD

        ' Everything is uppercased before the type-specific checks, so only "mail" ends up in
        ' lowercase. The letter checks use Char.IsLetterOrDigit and Char.IsLetter, which also
        ' accept accented and other Unicode letters.
        strDonnee = strDonnee.ToUpper()
        Select Case strTypeDonnee
            Case "r"
                'On vérifie que la donnée a exactement la taille du champ et que
                'les caractères qui composent la chaine de caractère sont tous alphanumériques

                If strDonnee.Length <> intTailleChamp Then
                    blnNettoyageOk = False
                Else
                    For Each c In strDonnee
                        If Not Char.IsLetterOrDigit(c) Then
                            blnNettoyageOk = False
                            Exit For
                        End If
                    Next
                End If

            ' This case follows the same rules as "s", but '+' is also allowed.
            Case "swithplus"
                strCaracteresSpeciaux &= "+"
                ' The length check happens after normalizeString, so it applies to the normalized
                ' value, not the raw one.
                strDonnee = General.normalizeString(strDonnee, True, intTailleChamp)
                If strDonnee.Length > intTailleChamp Then
                    If bDonneeModifiable Then
                        ' Truncates to the field size. For example, 40 characters with
                        ' intTailleChamp = 35 keeps the first 35 characters.
                        strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                        blnNettoyageOk = False
                    Else
                        ' A non-modifiable value that is too long becomes " ".
                        ' Verif_Validite_Donnees_SDD then treats it as empty and rejects it if the
                        ' field is required.
                        strDonnee = " " 'Il s'agit d'une valeur forcée, on doit arrêter le processus d'import
                        blnNettoyageOk = False
                        Exit Select
                    End If
                End If
                '***************************************************************************************
                'On nettoie la donnée, on enléve les caractères spéciaux(À, ©, °) et les caractères non autorisés
                For Each c In strDonnee
                    If Not Char.IsLetterOrDigit(c) AndAlso InStr(strCaracteresSpeciaux, c) = 0 Then
                        If bDonneeModifiable Then
                            ' Replace changes every occurrence of this character at once. The For
                            ' Each keeps enumerating the original string, because reassigning
                            ' strDonnee does not affect the enumerator already obtained.
                            strDonnee = strDonnee.Replace(c, " ")
                            blnNettoyageOk = False
                        Else
                            strDonnee = " " 'Il s'agit d'une valeur forcée, on doit arrêter le processus d'import
                            blnNettoyageOk = False
                            Exit For
                        End If
                    End If
                Next

            Case "s"
                'Dans cette catégorie on a les champs textes, il faut veiller à leur longueur et à leur contenu
                'Le contenu doit être alphanumérique et peut contenir certains caractères spéciaux on vérifie chaque caractère
                'pour éviter de modifier la donnée sur le SDD s'il y a un seul caractère inapproprié.
                strDonnee = General.normalizeString(strDonnee, True, intTailleChamp)

                'On vérifie d'abord la longueur de la chaine de caractères
                If strDonnee.Length > intTailleChamp Then
                    If bDonneeModifiable Then
                        strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                        blnNettoyageOk = False
                    Else
                        strDonnee = " " 'Il s'agit d'une valeur forcée, on doit arrêter le processus d'import
                        blnNettoyageOk = False
                        Exit Select
                    End If
                End If

                '***************************************************************************************
                'On nettoie la donnée, on enléve les caractères spéciaux(À, ©, °) et les caractères non autorisés

                For Each c In strDonnee
                    If Not Char.IsLetterOrDigit(c) AndAlso InStr(strCaracteresSpeciaux, c) = 0 Then
                        If bDonneeModifiable Then
                            strDonnee = strDonnee.Replace(c, " ")
                            blnNettoyageOk = False
                        Else
                            strDonnee = " "
                            blnNettoyageOk = False
                            Exit For
                        End If
                    End If
                Next

            ' Numeric fields are truncated even when bDonneeModifiable is False. Only the
            ' non-digit handling depends on that flag.
            Case "i", "db"
                'La donnée est tronquée à la taille du champ
                If strDonnee.Length > intTailleChamp Then
                    strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                    blnNettoyageOk = False
                End If

                ' On vérifie que chaque caractères est un chiffre, si la donnée est vide, on remplace par un 0
                If strDonnee.Length = 0 Then strDonnee = "0"

                For Each c In strDonnee
                    If Not Char.IsDigit(c) Then
                        If bDonneeModifiable Then
                            ' For example, "12A4" on a modifiable field becomes "124".
                            strDonnee = strDonnee.Replace(c, String.Empty)
                            blnNettoyageOk = False
                        Else
                            strDonnee = " "
                            blnNettoyageOk = False
                            Exit For
                        End If
                    End If
                Next
                If strDonnee.Length = 0 Then strDonnee = "0"
            ' Only the characters are checked (digits and '/'), not whether the date exists.
            ' "99/99/9999" passes as long as it fits the size.
            Case "dt"
                'Les dates non valides sont supprimées sans action sur l'utilisateur
                If strDonnee.Length > intTailleChamp Then
                    ' An overlong date is cleared rather than truncated, whatever
                    ' bDonneeModifiable says.
                    strDonnee = ""
                    blnNettoyageOk = False
                    Exit Select
                End If

                'chaque caractère doit être un chiffre ou un '/'
                For Each c In strDonnee
                    If Not Char.IsDigit(c) AndAlso c <> "/" Then
                        strDonnee = ""
                        blnNettoyageOk = False
                        Exit Select
                    End If
                Next

            ' The "mn", "bo", "bi", "ec", "fr", "mr", "cp" and "ty" checks never modify the value.
            ' They only report whether it conforms.
            Case "mn"
                'Cette variable ne peut contenir qu'un ou trois caractères
                If strDonnee.Length <> 1 AndAlso strDonnee.Length <> 3 Then
                    blnNettoyageOk = False
                End If

                'On vérifie que chaque caractère est une lettre
                For Each c In strDonnee
                    If Not Char.IsLetter(c) Then
                        blnNettoyageOk = False
                        Exit For
                    End If
                Next

            Case "mt"
                'Cette variable ne peut contenir qu'un montant décimal
                strDonnee = strDonnee.Replace(",", Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)

                Dim decMontant As Decimal = 0
                ' An empty or unparsable amount is cleared, so a required amount is then rejected
                ' at the presence check.
                If Decimal.TryParse(strDonnee, decMontant) = False Then
                    blnNettoyageOk = False
                    strDonnee = ""
                End If

            Case "bo"
                'Cette variable ne peut valoir que 0 ou -1

                If strDonnee <> "0" AndAlso strDonnee <> "-1" Then
                    blnNettoyageOk = False
                End If

            Case "bi"
                'Le code doit être composé de 8 ou 11 caractères

                If strDonnee.Length() <> 8 AndAlso strDonnee.Length() <> 11 Then
                    blnNettoyageOk = False
                End If

                'On vérifie que chaque caractères est un caractère alphanumérique
                For Each c In strDonnee
                    If Not Char.IsLetterOrDigit(c) Then
                        blnNettoyageOk = False
                        Exit For
                    End If
                Next

            Case "ec"
                'Le contenu doit être composé de 3 caractères

                If strDonnee.Length <> 3 Then
                    blnNettoyageOk = False
                End If

                'On vérifie que chaque caractères est un caractère alphanumérique
                For Each c In strDonnee
                    If Not Char.IsLetterOrDigit(c) Then
                        blnNettoyageOk = False
                        Exit For
                    End If
                Next

            Case "fr"
                'La donnée doit rester en 2 chiffres
                If strDonnee.Length <> 2 Then
                    blnNettoyageOk = False
                End If

                'On vérifie que chaque caractères est un chiffre
                For Each c In strDonnee
                    If Not Char.IsDigit(c) Then
                        blnNettoyageOk = False
                        Exit For
                    End If
                Next

            Case "mr"
                'Permet de vérifier le type de ref si c'est MAN (1) ou ADN (2)
                If strDonnee.Length <> 1 Then
                    blnNettoyageOk = False
                End If

                'On vérifie que chaque caractères est un chiffre
                For Each c In strDonnee
                    If Not Char.IsDigit(c) Then
                        blnNettoyageOk = False
                        Exit For
                    End If
                Next


            Case "cp"
                'Permet de vérifier le CountryCode (pays) , il doit être composé de 2 lettres
                If strDonnee.Length <> 2 Then
                    blnNettoyageOk = False
                End If

                'On vérifie que chaque caractères est une lettre
                For Each c In strDonnee
                    If Not Char.IsLetter(c) Then
                        blnNettoyageOk = False
                        Exit For
                    End If
                Next

            Case "ty"
                'Le code Type doit être égale à 1 si le compte est à soi ou 2 s'il s'agit d'un tiers
                If strDonnee = "1" OrElse strDonnee = "2" Then

                Else
                    blnNettoyageOk = False
                End If

            ' An invalid address is cleared, but blnNettoyageOk stays True. Only the later
            ' presence check can reject it.
            Case "mail"
                'On vérifie que le mail est valide et on le retourne en minuscules
                If EmailAddressCheck(strDonnee) = False Then
                    strDonnee = ""
                Else
                    strDonnee = strDonnee.ToLower()
                End If
            ' An unknown type code shows a modal box and leaves blnNettoyageOk True, so the value
            ' is accepted unchanged.
            Case Else
                Main.frmImport.XtraMessageBoxModal("Erreur dans le nettoyage des données pour la valeur " & strDonnee, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Select

        Return blnNettoyageOk
    End Function

    'Cette petite fonction ci-dessous permet de vérifier qu'une adresse Mail est valide
    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean

        'REGEX pattern : La partie la plus importante de cette fonction
        Dim pattern As String = "\A(?:[a-z0-9!#$%&'*+/=?^_`{|}~-]+(?:\.[a-z0-9!#$%&'*+/=?^_`{|}~-]+)*@(?:[a-z0-9](?:[a-z0-9-]*[a-z0-9])?\.)+[a-z0-9](?:[a-z0-9-]*[a-z0-9])?)\Z"

        ' The pattern lists only lowercase letters, so the input is lowercased first. Without
        ' this, the uppercased values coming from cleaning would never match.
        Dim emailAddressMatch As Match = Regex.Match(emailAddress.ToLower(), pattern)
        Return emailAddressMatch.Success
    End Function

    '******************************************************************************
    '                   Paramètres de la fonction
    '******************************************************************************
    'Param<strDonneesEnr()> : C'est le mandat ou tiers qu'on doit au préalable nettoyer des caractères inutilisables ou modifiables avant de tester la présence du tiers
    '******************************************************************************
    Public Function Nettoyage_Donnees_Enr_SDD(ByRef strDonneesEnr() As String, strNomChamps() As String) As Boolean

        'On continue la vérification dans les enregistrements
        For i = 0 To strDonneesEnr.Length - 1
            Dim strNomChamp As String = strNomChamps(i)
            Dim strDonnees As String = strDonneesEnr(i)

            ' DEST_PREMIER_AVP is left exactly as read: it is neither trimmed nor cleaned.
            If strNomChamp = "DEST_PREMIER_AVP" Then
                Continue For
            End If

            ' The array element is passed ByRef, so the cleaned value is written back into
            ' strDonneesEnr. The Boolean result is not used, and this function returns True for
            ' every record.
            Verif_Validite_Donnees_SDD(strNomChamps(i), strDonneesEnr(i))
        Next
        Return True
    End Function

End Module
