' Maintains the application's settings in two stores: the bpeuro.ini file beside the executable
' and the CONFIG_SE XML configuration. VerifierFichierIniBpeuro fills in each missing ini key with
' a default and leaves keys that are already present alone. EcrireFichierIniBpeuro overwrites keys
' from the module's global settings and copies the current remise, AFB and data paths into the
' in-memory _DEFAULT_ profile. CreerConfigXMLSe builds a first-use configuration from user
' prompts, serializes it to FichierConfig and adds hashing once the bank password dialog confirms.
' GestionDesAnciensHashConfigXML recomputes the checksum of an existing configuration and re-adds
' hashing when it matches, or when the password dialog confirms.
Imports System.Security.Cryptography
Imports System.IO
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.GestionFichierXML.ConfigXMLSe

Partial Module General

    ''' <summary>
    ''' Each key is read with "-1" as the fallback, and that fallback is how a missing key is
    ''' detected, so a key stored as the literal "-1" is rewritten too. Some keys also treat an
    ''' empty value as missing, while others keep an empty value as it is.
    ''' </summary>
    Public Sub VerifierFichierIniBpeuro()

        Dim strFichIni As String, strPathIni As String
        Dim objIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim strSection As String

        ' Combines the application directory with bpeuro.ini, the same file that
        ' EcrireFichierIniBpeuro writes.
        strPathIni = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")
        ' One GestionFichierIni object serves every read and write in this method.
        objIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strPathIni)

        'GENERAL
        'Version
        If objIni.LireINI("GENERAL", "DernMiseAJour", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "DernMiseAJour", "")
        ' A missing version number is seeded with the VERSION_MAJ value instead of a literal.
        If objIni.LireINI("GENERAL", "NumVersion", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "NumVersion", VERSION_MAJ)
        If objIni.LireINI("GENERAL", "DateDernUtil", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "DateDernUtil", "")
        'Historique
        If objIni.LireINI("GENERAL", "Historique", "-1") = "-1" Or objIni.LireINI("GENERAL", "Historique", "-1") = "" Then objIni.EcrireINI("GENERAL", "Historique", "999")

        'Communes
        'Delai de sauvegarde
        If objIni.LireINI("GENERAL", "DelaiSauv", "-1") = "-1" Or objIni.LireINI("GENERAL", "DelaiSauv", "-1") = "" Then objIni.EcrireINI("GENERAL", "DelaiSauv", "30")
        'Delai affichage rappel de sauvegarde
        If objIni.LireINI("GENERAL", "DelaiRappel", "-1") = "-1" Or objIni.LireINI("GENERAL", "DelaiRappel", "-1") = "" Then objIni.EcrireINI("GENERAL", "DelaiRappel", "10")
        'Media utilisé
        If objIni.LireINI("GENERAL", "MediaUtilise", "-1") = "-1" Or objIni.LireINI("GENERAL", "MediaUtilise", "-1") = "" Then objIni.EcrireINI("GENERAL", "MediaUtilise", "1")
        'Chemin de la disquette
        If objIni.LireINI("GENERAL", "CheminDisquette", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "CheminDisquette", "")
        'Chemin du Fichier de l'ebicSend
        If objIni.LireINI("GENERAL", "ETEBAC", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "ETEBAC", System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Turbo_Teletransmission.exe"))
        'Profil
        If objIni.LireINI("GENERAL", "Profil", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "Profil", "")
        'ToolTips
        If objIni.LireINI("GENERAL", "Tooltip", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "Tooltip", "True")
        'TriBordereaux
        If objIni.LireINI("GENERAL", "TriBordereaux", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "TriBordereaux", "0110")

        'Langue
        If objIni.LireINI("GENERAL", "Langue", "-1") = "-1" Then objIni.EcrireINI("GENERAL", "Langue", "FRA" & Chr(13) & Chr(10))


        ' This check runs before the SAUVEGARDE section is seeded further down, so it only picks
        ' up a CheminSauvegarde that an earlier run already stored. On a brand new file both keys
        ' end up empty. Once CheminSauvegardeAuto exists, later changes to CheminSauvegarde are
        ' never copied again.
        If objIni.LireINI("GENERAL", "CheminSauvegardeAuto", "-1") = "-1" Then
            If objIni.LireINI("SAUVEGARDE", "CheminSauvegarde", "-1") = "-1" Then
                objIni.EcrireINI("GENERAL", "CheminSauvegardeAuto", String.Empty)
            Else
                objIni.EcrireINI("GENERAL", "CheminSauvegardeAuto", objIni.LireINI("SAUVEGARDE", "CheminSauvegarde", "-1"))
            End If
        End If


        'GESTION DE TRESORERIE
        If objIni.LireINI("GENERAL", "AfficherSoldesPrevisionnels", "-1") = "-1" Or objIni.LireINI("GENERAL", "AfficherSoldesPrevisionnels", "-1") = "" Then objIni.EcrireINI("GENERAL", "AfficherSoldesPrevisionnels", "1")
        If objIni.LireINI("GENERAL", "AfficherEcrituresPrevisionnelles", "-1") = "-1" Or objIni.LireINI("GENERAL", "AfficherEcrituresPrevisionnelles", "-1") = "" Then objIni.EcrireINI("GENERAL", "AfficherEcrituresPrevisionnelles", "1")
        'Dans le cas d'une compression de base de données inutile
        If objIni.LireINI("GENERAL", "ActiverCompressionBase", "-1") = "-1" Or objIni.LireINI("GENERAL", "ActiverCompressionBase", "-1") = "" Then objIni.EcrireINI("GENERAL", "ActiverCompressionBase", "1")


        'MISE A JOUR AUTOMATIQUE
        If objIni.LireINI("GENERAL", "ActiverMAJAuto", "-1") = "-1" Or objIni.LireINI("GENERAL", "ActiverMAJAuto", "-1") = "" Then objIni.EcrireINI("GENERAL", "ActiverMAJAuto", "1") : objIni.SupprimeINI("GENERAL", "ActiverMAJSilent")
        ' Unlike the other checks, this one removes ActiverRFT whenever it is present, whatever
        ' its value. On the line above, ActiverMAJSilent is removed only when ActiverMAJAuto is
        ' seeded, because both statements after Then belong to the single-line If.
        If objIni.LireINI("GENERAL", "ActiverRFT", "-1") <> "-1" Then objIni.SupprimeINI("GENERAL", "ActiverRFT")

        'COFACE RATING

        'Delai affichage rappel Demande d'evaluation
        If objIni.LireINI("CofaceRating", "DelaiAffichage", "-1") = "-1" Then objIni.EcrireINI("CofaceRating", "DelaiAffichage", "10")


        '************************************************************************
        '*                           RELEVES                                    *
        '************************************************************************

        'Types de fichiers autres que PDF
        If objIni.LireINI("Releves", "TypeFichierAutres", "-1") = "-1" Then objIni.EcrireINI("Releves", "TypeFichierAutres", "0,240")

        'Scénario de relevé
        If objIni.LireINI("Releves", "RelScenario", "-1") = "-1" Then objIni.EcrireINI("Releves", "RelScenario", "")


        '************************************************************************
        '*                          VIREMENTS INTERNATIONAUX                    *
        '************************************************************************

        'Code economique
        Select Case objIni.LireINI("Virements Internationaux", "CodeEco", "-1")
            ' The listed codes, an empty value and a missing key (read as "-1") are all replaced
            ' with "010", and any other code is kept. For example, a stored "103" becomes "010",
            ' while "200" stays.
            Case "090", "103", "340", "342", "343", "344", "5X1", "", "-1" : objIni.EcrireINI("Virements Internationaux", "CodeEco", "010")
        End Select
        'Code frais
        If objIni.LireINI("Virements Internationaux", "CodeFrais", "-1") = "-1" Then objIni.EcrireINI("Virements Internationaux", "CodeFrais", "14")
        'Mode Reg
        If objIni.LireINI("Virements Internationaux", "ModeReg", "-1") = "-1" Then objIni.EcrireINI("Virements Internationaux", "ModeReg", "0")
        'Indice débiteur en cas remise SCT
        If objIni.LireINI("Virements Internationaux", "IndiceDebitRemise", "-1") = "-1" Then objIni.EcrireINI("Virements Internationaux", "IndiceDebitRemise", "2")

        '************************************************************************
        '*                           SAUVEGARDE                                 *
        '************************************************************************

        If objIni.LireINI("SAUVEGARDE", "DernSauvegarde", "-1") = "-1" Then objIni.EcrireINI("SAUVEGARDE", "DernSauvegarde", Today.Month & "/" & Today.Day & "/" & Today.Year)
        ' Seeded empty. EcrireFichierIniBpeuro never writes this key; it writes only
        ' GENERAL/CheminSauvegardeAuto.
        If objIni.LireINI("SAUVEGARDE", "CheminSauvegarde", "-1") = "-1" Then objIni.EcrireINI("SAUVEGARDE", "CheminSauvegarde", "")

        'modif 11 12 2003
        If objIni.LireINI("SAUVEGARDE", "NomFichier", "-1") = "-1" Then objIni.EcrireINI("SAUVEGARDE", "NomFichier", "")

        'Calcul de la taille de la sauvegarde  non realise pour l'instant
        If objIni.LireINI("SAUVEGARDE", "Taille", "-1") = "-1" Then objIni.EcrireINI("SAUVEGARDE", "Taille", "")

        '************************************************************************
        '*                           TELETRANSMISSION                           *
        '************************************************************************
        ' modif 7 novembre 2007
        If objIni.LireINI("SCT", "DateActivationUltimate", "-1").Length <> 10 OrElse objIni.LireINI("SCT", "DateActivationUltimate", "-1") = "" Then objIni.EcrireINI("SCT", "DateActivationUltimate", "06/01/2009")
        'Par défaut Ultimate désactivé
        If objIni.LireINI("SCT", "AutoriserUltimate", "-1") = "-1" OrElse objIni.LireINI("SCT", "AutoriserUltimate", "-1") = "0" OrElse objIni.LireINI("SCT", "AutoriserUltimate", "-1") = "" Then objIni.EcrireINI("SCT", "AutoriserUltimate", "0")


    End Sub


    ''' <summary>
    ''' Overwrites the ini keys with the current global settings without reading them first, so each
    ''' call replaces whatever VerifierFichierIniBpeuro seeded. The XML profile paths are set only
    ''' on the in-memory PROFILSCollection, and nothing here serializes them to disk.
    ''' </summary>
    Public Sub EcrireFichierIniBpeuro(ByVal blnTeletrans As Boolean, ByVal strCheminTrans As String, ByVal strCheminSauvegarde As String)

        Dim strFichIni As String, strPathIni As String
        Dim objIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni

        ' Builds the same bpeuro.ini path as VerifierFichierIniBpeuro, by string concatenation
        ' instead of Path.Combine.
        strPathIni = My.Application.Info.DirectoryPath & "\bpeuro.ini"
        objIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strPathIni)

        'maj des chemins dans le XML
        TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINREMISES = TurboDLL.General.gstrCheminRemises
        TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINAFB = TurboDLL.General.gstrCheminAFB
        ' Only the _DEFAULT_ profile receives these paths, and any other profile in
        ' PROFILSCollection is left as it is.
        TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES = TurboDLL.BaseDeDonnees.gstrCheminDonnees

        ' VerifierFichierIniBpeuro seeds 999 for this key when it is absent or empty.
        objIni.EcrireINI("GENERAL", "Historique", CStr(TurboDLL.General.gintDureeHistorique))

        objIni.EcrireINI("GENERAL", "DelaiSauv", gintDelaiSauvegarde)

        objIni.EcrireINI("GENERAL", "DelaiRappel", gintDelaiRappel)

        objIni.EcrireINI("GENERAL", "DelaiRappelPrelAuto", gintDelaiRappelPrelAuto)

        objIni.EcrireINI("GENERAL", "DelaiRappelExpMandat", TurboDLL.General.gintDelaiRappelExpMandat)

        objIni.EcrireINI("GENERAL", "Langue", gstrLangueUtilisee)

        ' IIf returns "1" for True and "0" for False as an Object, which EcrireINI receives. The
        ' same pattern covers each Boolean setting below.
        objIni.EcrireINI("Releves", "EditEquiv", IIf(gblnAfficherEquivalent, "1", "0"))

        objIni.EcrireINI("GENERAL", "PrechargerObjet", IIf(gblnPrechargerObjet, "1", "0"))

        objIni.EcrireINI("GENERAL", "BordSimp", IIf(gblnEditerBordereauSimplifie, "1", "0"))

        objIni.EcrireINI("Releves", "InteAuto", IIf(gblnIntegrationAuto, "1", "0"))

        objIni.EcrireINI("Releves", "InteForce", IIf(gblnForcageIntegration, "1", "0"))

        ' The remise integration mode is handed to TurboDLL.Releve as a string instead of being
        ' written to the ini by this method.
        TurboDLL.Releve.SetModeIntegrationRemise(CStr(gintIntegrationRemise))

        objIni.EcrireINI("Releves", "InteRemisesInconnues", IIf(gblnIntegrationRemiseInconnues, "1", "0"))

        objIni.EcrireINI("Releves", "SuppAuto", IIf(gblnSuppressionEcritureAuto, "1", "0"))

        objIni.EcrireINI("Releves", "EditionRapport", IIf(gblnEditionRapportIntegration, "1", "0"))

        objIni.EcrireINI("Releves", "AffichageLibelle", IIf(gblnAfficherLibellesComp, "1", "0"))

        objIni.EcrireINI("Releves", "EditionAuto", IIf(gblnEditionAutomatiqueReleve, "1", "0"))

        objIni.EcrireINI("Releves", "EditionExtraitsVides", IIf(gblnEditionExtraitsVides, "1", "0"))

        objIni.EcrireINI("Releves", "CreationEcrDetail", IIf(gblnCreationEcritureDetaille, "1", "0"))

        objIni.EcrireINI("Portefeuille", "SaisieAdr", IIf(gblnSaisieAdresseObligatoire, "1", "0"))

        objIni.EcrireINI("Prelevements", "GeneAuto", IIf(gblnGenerationAutoPrelevement, "1", "0"))

        ' The automatic backup path comes from the caller, unlike the keys around it, which come
        ' from globals.
        objIni.EcrireINI("GENERAL", "CheminSauvegardeAuto", strCheminSauvegarde)

        objIni.EcrireINI("GENERAL", "TriBordereaux", gstrTriBordereaux)

        objIni.EcrireINI("Virements Internationaux", "CodeEco", gstrCodeEco)

        objIni.EcrireINI("Virements Internationaux", "CodeFrais", gstrCodeFrais)

        objIni.EcrireINI("Virements Internationaux", "ModeReg", gstrModeReg)

        objIni.EcrireINI("Virements Internationaux", "IndiceDebitRemise", gstrIndiceDebitRemise)

        objIni.EcrireINI("Virements Internationaux", "SaisieIBAN", IIf(gblnSaisieIBANObligatoire, "1", "0"))

        objIni.EcrireINI("GENERAL", "MailDefaut", IIf(gblnMailDefaut, "1", "0"))

        ' Written as the string held in gstrMAJAutoBPeuro, not converted from a Boolean.
        objIni.EcrireINI("GENERAL", "ActiverMAJAuto", gstrMAJAutoBPeuro)

        objIni.EcrireINI("GENERAL", "GenererRemisePourAcceptation", gintGenererRemisePourAcceptation)

        objIni.EcrireINI("CofaceRating", "DelaiAffichage", gintDelaiAffichageCoface)

        objIni.EcrireINI("Transmission", "EditionDetaillee", IIf(gblnEditionDetailleeTrans, "1", "0"))

        ' blnTeletrans chooses which media keys are written. True stores media "1", with
        ' strCheminTrans as ETEBAC, and sets the default scenario. False stores media "2", with
        ' strCheminTrans as CheminDisquette. The path key of the other branch keeps its previous
        ' value.
        If blnTeletrans Then
            objIni.EcrireINI("GENERAL", "MediaUtilise", "1")
            objIni.EcrireINI("GENERAL", "ETEBAC", strCheminTrans)
            objIni.EcrireINI("Releves", "RelScenario", gstrScenarioDefaut)
        Else
            objIni.EcrireINI("GENERAL", "MediaUtilise", "2")
            objIni.EcrireINI("GENERAL", "CheminDisquette", strCheminTrans)
        End If

        ' Written as is. On the next check, VerifierFichierIniBpeuro replaces it with "0" only
        ' when it is missing, empty or already "0".
        objIni.EcrireINI("SCT", "AutoriserUltimate", gintUltimate)

        objIni.EcrireINI("SCT", "ActiverSCTv4", IIf(gblnActiverSCTv4, "1", "0"))

    End Sub


    ''' <summary>
    ''' Returns False with nothing written when the serial number prompt or the folder dialog is
    ''' cancelled, or when the chosen folder does not exist. From the Try onward, any exception is
    ''' reported through alert 8336 and also gives False.
    ''' </summary>
    Public Function CreerConfigXMLSe(Optional ByVal blnGenererSignature As Boolean = True) As Boolean
        'On créer le fichier config par defaut avec dans la section 
        '_DEFAULT_ les mme droits qu'un utilisateur En esclave mais avec les droits d'administrateur
        'Pas de gestion des profils de connexions
        'Pas de mot de passe de connexion
        Dim objXMLFile As New XMLFile
        Dim objFormDemandeMdpGenerique As FormDemandeMdpGenerique
        Dim objAutorisations As AUTORISATIONS
        Dim objProfils As PROFILS
        Dim strCheminVersXML As String = ""
        Dim intNumID_Utilisateur As Integer = 0
        Dim strCheminDocuments As String = ""
        Dim strNumSerie As String
        Dim intRet As Integer
        Dim strChemminBase As String
        Dim strCheminRemises As String = ""
        Dim strCheminAFB As String = ""
        Dim frmDemandeChemBase As FormDemandeCheminBases

        strChemminBase = ""

        'Recuperation du numero de série
        strNumSerie = LanceurGeneralSaisieNumSerie()
        ' VB string equality treats Nothing and "" alike, so an empty serial number also stops
        ' here.
        If strNumSerie = Nothing Then Return False

        'GESTION RAPIDE AU FAIT PREMIERE UTILISATION, AVEC ECRAN REDUIT
        frmDemandeChemBase = New FormDemandeCheminBases()
        intRet = frmDemandeChemBase.ShowDialog()
        If intRet = DialogResult.OK Then
            ' The dialog hands back the chosen folder through its Tag.
            strChemminBase = frmDemandeChemBase.Tag

            ' Only an existing folder is accepted. It is never created here, unlike Remises and
            ' AFB.
            If IO.Directory.Exists(Trim(strChemminBase)) = False Then
                Return False
            End If

            ' A drive root has no parent: Remises and AFB then go in the chosen folder itself.
            Dim strCheminParent As String = strChemminBase
            ' For example, "D:\Data\Base" gives the parent "D:\Data", so the folders become
            ' "D:\Data\Remises" and "D:\Data\AFB".
            If IO.Directory.GetParent(strChemminBase) IsNot Nothing Then strCheminParent = IO.Directory.GetParent(strChemminBase).FullName

            strCheminRemises = IO.Path.Combine(strCheminParent, "Remises")

            If Not IO.Directory.Exists(strCheminRemises) Then
                ' These folders are created before the Try, so an exception here is not turned
                ' into the alert below.
                IO.Directory.CreateDirectory(strCheminRemises)
            End If

            strCheminAFB = IO.Path.Combine(strCheminParent, "AFB")

            If Not IO.Directory.Exists(strCheminAFB) Then
                IO.Directory.CreateDirectory(strCheminAFB)
            End If

        Else
            Return False
        End If

        Try
            'Creation de l'Id utilisateur
            Randomize()
            ' The identifier is drawn from the range 0 to 1000000000 and stored in ID_UTILISATEUR
            ' just below.
            intNumID_Utilisateur = TurboDLL.General.rnd.Next(0, 1000000000)
            'MAJ autres valeurs
            ID_UTILISATEUR = intNumID_Utilisateur
            NUM_SERIE = strNumSerie

            'Mode non deployé
            GESTION_DES_PROFILS = TurboDLL.General.Crypter("non")
            'Parametrage par Administrateur non par default
            PARAMETRAGE_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("non")
            'partage Config
            PARTAGE_CONFIG = TurboDLL.General.Crypter("non")
            ' No shared configuration path goes with PARTAGE_CONFIG set to "non".
            CONFIG_PATH = ""
            'Transmission parametre par administrateur non par default
            TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("non")


            'Creation des sections par default _DEFAULT_
            objProfils = New PROFILS
            ' _DEFAULT_ is the name that EcrireFichierIniBpeuro later looks up to update the
            ' paths.
            objProfils.NOM = "_DEFAULT_"
            objProfils.PASSWORD = TurboDLL.General.Crypter("")
            objProfils.DROITS_ADMINISTRATEUR = TurboDLL.General.Crypter("oui")
            objProfils.DROITS_MANAGER_RISQUE = TurboDLL.General.Crypter("non")
            objProfils.INTERDIRE_GESTION_CLIENT = TurboDLL.General.Crypter("non")
            objProfils.INTERDIRE_HISTORIQUE = TurboDLL.General.Crypter("non")
            ' The three paths come from the folder dialog and from the two folders built beside
            ' it.
            objProfils.CHEMINDONNEES = strChemminBase
            objProfils.CHEMINAFB = strCheminAFB
            objProfils.CHEMINREMISES = strCheminRemises
            objProfils.SOCIETE_DEFAUT = "-1"
            objProfils.RESTREINDRE_SOCIETES_COMPTES = False

            'autorisations

            objAutorisations = New AUTORISATIONS
            ' Every access flag is set to "oui". Each one passes through Crypter like the other
            ' yes/no values, so the file stores them encrypted.
            objAutorisations.ACCES_PORT = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_VIR = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_VIREUR = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_PREL = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_REL = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_TRANS = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_SOC = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_VIRINT = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_OPESWIFT = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_SCT = TurboDLL.General.Crypter("oui")
            objAutorisations.ACCES_SDD = TurboDLL.General.Crypter("oui")
            'Ajout des autorisations à la section
            objProfils.AUTORISATIONSCollection.Add(objAutorisations)



            'Ajout de la section à la collection 
            PROFILSCollection.Add(objProfils)


            ' The configuration is serialized before the password step. If the password dialog is
            ' refused below, FichierConfig already exists without hashing and the function returns
            ' False.
            Serialize(FichierConfig, False)

            'On reprend le minimum pour copier les anciennes clés 
            Call TurboDLL.General.LanceurGeneralMAJPosteAccesModule()


            ' The dialog reports success through its Tag, and CBool turns a Tag left as Nothing
            ' into False.
            objFormDemandeMdpGenerique = New FormDemandeMdpGenerique(Nothing, "Saisie du mot de passe Banque : ", "Quitter", Nothing)
            objFormDemandeMdpGenerique.ShowDialog()

            If Not CBool(objFormDemandeMdpGenerique.Tag) Then
                Return False
            Else
                ' Hashing is added to the CONFIG_SE element of the file just serialized.
                GestionFichierXMLAjoutHashingXML(FichierConfig, "CONFIG_SE", False)
            End If

            Return True
        Catch ex As Exception
            ' The alert receives the config file path and the exception message.
            Alerte1.AlerteAfficherMessage(8336, FichierConfig, ex.Message, "")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Always returns True without doing any work.
    ''' </summary>
    Public Function RepriseRegistre() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Compares the stored CLE value with a checksum recomputed over the configuration. Hashing is
    ''' re-added through GestionFichierXMLAjoutHashingXML in every branch except a refused password,
    ''' where the function returns False.
    ''' </summary>
    Private Function GestionDesAnciensHashConfigXML() As Boolean
        ' Loads FichierConfig. The element removals below apply only to this loaded copy, which is
        ' saved to the memory stream and never back to disk.
        Dim ObjXmlFile As New XMLFile(FichierConfig)
        Dim KeyHashXML As String = ""
        Dim m As MemoryStream
        Dim SignatureDeclaree As String = ""
        Dim SignatureCalculee As String = ""


        ' The stream receives the XML without CLE and SIGNATURE, so the checksum is computed
        ' without the two elements that hold it.
        m = New MemoryStream()

        'La premiere chose est de lire l'element 
        KeyHashXML = ObjXmlFile.GetElementValue("CONFIG_SE", "CLE", 0)
        'Suppresion de l'element Cle de hashing 
        ObjXmlFile.RemoveElement("CONFIG_SE", "CLE", 0)
        'On vire aussi la signaure qu'on recalculera dans GestionFichierXMLAjoutHashingXML
        'Comme ca on a le minimum sur la comparaison signature/signature calculée
        ObjXmlFile.RemoveElement("CONFIG_SE", "SIGNATURE", 0)

        'Generation du stream
        ObjXmlFile.SaveFile(m)

        'GEneration de la signature
        SignatureCalculee = TurboDLL.GestionDesFichiers.Checksum(m.ToArray, m, True)

        ' The stream is closed only after Checksum has read both the byte array and the stream.
        m.Close()

        'On fait deux tests pour etre tranquille, par defaut pas de controle
        'Si le mot de passe est MD5("")
        If KeyHashXML = "D41D8CD98F00B204E9800998ECF8427E" Then
            'On ajoute alors le controle
            GestionFichierXMLAjoutHashingXML(FichierConfig, "CONFIG_SE", False)

        ElseIf SignatureCalculee <> KeyHashXML Then
            'On rentre dans le gestion de mot de passe 

            Dim frm As New FormDemandeMdpGenerique(Nothing, "Saisie du mot de passe Banque : ", "Quitter", Nothing)

            ' Shown only when the recomputed checksum differs from CLE and CLE is not the value
            ' tested first.
            frm.ShowDialog()

            frm.Refresh()

            ' Tag carries the dialog's result, and only True lets hashing be rewritten over a file
            ' whose checksum did not match.
            If CBool(frm.Tag) Then
                'On ajoute alors le controle
                GestionFichierXMLAjoutHashingXML(FichierConfig, "CONFIG_SE", False)
            Else
                ' When the password is refused, the file on disk keeps its old CLE and SIGNATURE.
                Return False
            End If

        Else

            'On ajoute alors le controle
            GestionFichierXMLAjoutHashingXML(FichierConfig, "CONFIG_SE", False)

        End If

        ' Reached by all three branches that re-add hashing.
        Return True

    End Function

End Module
