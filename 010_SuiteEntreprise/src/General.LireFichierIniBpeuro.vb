' Fills the application's global settings, and some settings held in TurboDLL, from the INI file
' beside the executable. It also pulls three paths from the default XML profile when profile
' management is off. Most keys are read twice, once against the "-1" sentinel and once for the
' value. Absent keys fall back to fixed defaults. Later keys are read with real defaults and
' converted directly. Two write-backs change the file itself: one flags a serial-number change on
' a first run, the other moves an old migration end date forward once.
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.FichierMT101
Partial Module General


    ''' <summary>
    ''' Loads bpeuro.ini from the executable's folder into global settings: the file that
    ''' EcrireFichierIniBpeuro, VerifierFichierIniBpeuro and the general settings form write (it read
    ''' RalreRex.ini, where none of them writes). Each key is read with "-1" as its default, so a
    ''' missing key, or one whose value is literally "-1", gets the built-in default. Nothing here catches errors, so a value that CInt, CLng or CBool
    ''' cannot convert raises an exception and the settings after it are not loaded.
    ''' </summary>
    Public Sub LireFichierIniBpeuro()

        ' The path is the executable's folder joined with a fixed file name, so the file is looked
        ' up beside the program and not in the working directory.
        Dim RepIniRalrerex = My.Application.Info.DirectoryPath & "\bpeuro.ini"
        ' This single GestionFichierIni instance serves every read and both write-backs below, so
        ' all settings come from and go to the same file.
        Dim ObjIniRalrerex As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(RepIniRalrerex)

        ' Indique s'il s'agit de la 1ère installation de l'application. Est remis à VRAI par le programme d'installation 
        If Not CBool(ObjIniRalrerex.LireINI("GENERAL", "SuiteDejaLancee", CStr(False))) Then
            ObjIniRalrerex.EcrireINI("GENERAL", "CHGT_NUMERO_SERIE", CStr(True))
        End If

        
        ' With profile management off, the discount, AFB and data paths all come from the profile
        ' indexed by "_DEFAULT_". ConfigXMLSe must already be loaded with that profile before this
        ' runs, because the lookup result is used directly as a collection index.
        If Not TurboDLL.General.gblnGestionDesProfilsActivee Then
            TurboDLL.General.gstrCheminRemises = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINREMISES
            TurboDLL.General.gstrCheminAFB = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINAFB
            TurboDLL.BaseDeDonnees.gstrCheminDonnees = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
        End If

        TurboDLL.SQLHelper.GetParametresSQLServer(Nothing)

        ' This is the pattern for most settings: a first read compares against the "-1" sentinel,
        ' and a second read fetches the value. A key missing from the file and a key whose stored
        ' text is exactly "-1" both take the fixed default in the Else branch.
        If ObjIniRalrerex.LireINI("INTERNET", "ServeurTurboUpdate", "-1") <> "-1" Then
            gstrServeurTurboUpdate = ObjIniRalrerex.LireINI("INTERNET", "ServeurTurboUpdate", "-1")
        Else
            gstrServeurTurboUpdate = "https://maj.editeur.example/se2/update/"
        End If

        If ObjIniRalrerex.LireINI("TSS", "Adresse", "-1") <> "-1" Then
            TurboDLL.TSS.gstrServeurTSS = ObjIniRalrerex.LireINI("TSS", "Adresse", "-1")
        Else
            TurboDLL.TSS.gstrServeurTSS = "https://tss.editeur.example/"
        End If
        ' The admin address falls back to gstrServeurTSS. That is why the TSS address must be
        ' resolved first: without AdresseAdmin, both globals end up with the same value, whether
        ' it came from the file or from the built-in default.
        TurboDLL.TSS.gstrServeurAdmin = If(ObjIniRalrerex.LireINI("TSS", "AdresseAdmin", "-1") <> "-1", ObjIniRalrerex.LireINI("TSS", "AdresseAdmin", "-1"), TurboDLL.TSS.gstrServeurTSS)

        If ObjIniRalrerex.LireINI("GENERAL", "Historique", "-1") <> "-1" Then
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++'
            ' ********************** ATTENTION GLOBALE : DUREE D'HISTORIQUE  ************************' ''
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++'
            TurboDLL.General.gintDureeHistorique = CInt(ObjIniRalrerex.LireINI("GENERAL", "Historique", "-1"))
        Else
            ' With no Historique key, the history length is 999. A present value goes through
            ' CInt, so text such as "abc" throws and stops every load that follows.
            TurboDLL.General.gintDureeHistorique = 999
        End If
        If ObjIniRalrerex.LireINI("GENERAL", "DelaiSauv", "-1") <> "-1" Then
            gintDelaiSauvegarde = CInt(ObjIniRalrerex.LireINI("GENERAL", "DelaiSauv", "-1"))
        Else
            gintDelaiSauvegarde = 30
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "DelaiRappel", "-1") <> "-1" Then
            gintDelaiRappel = CInt(ObjIniRalrerex.LireINI("GENERAL", "DelaiRappel", "-1"))
        Else
            gintDelaiRappel = 10
        End If

        If ObjIniRalrerex.LireINI("Releves", "EditEquiv", "-1") <> "-1" Then
            gblnAfficherEquivalent = CBool(ObjIniRalrerex.LireINI("Releves", "EditEquiv", "-1"))
        Else
            gblnAfficherEquivalent = False
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "BordSimp", "-1") <> "-1" Then
            gblnEditerBordereauSimplifie = CBool(ObjIniRalrerex.LireINI("GENERAL", "BordSimp", "-1"))
        Else
            gblnEditerBordereauSimplifie = True
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "CompteLibre", "-1") <> "-1" Then
            gblnComptsLibresActives = CBool(ObjIniRalrerex.LireINI("GENERAL", "CompteLibre", "False"))
        Else
            gblnComptsLibresActives = False
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "MediaUtilise", "-1") <> "-1" Then
            ' CType(..., Integer) converts exactly like CInt, so "2" gives 2 and a non-numeric
            ' value throws.
            gintMediaUtilise = CType(ObjIniRalrerex.LireINI("GENERAL", "MediaUtilise", "-1"), Integer)
        Else
            gintMediaUtilise = 1
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "Langue", "-1") <> "-1" Then
            ' The language goes into both the local global and the TurboDLL copy only when the key
            ' exists. The Else branch assigns the local one alone.
            gstrLangueUtilisee = ObjIniRalrerex.LireINI("GENERAL", "Langue", "-1")
            TurboDLL.General.gstrLangueUtilisee = gstrLangueUtilisee
        Else
            gstrLangueUtilisee = "FRA"
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "AfficherSoldesPrevisionnels", "-1") <> "-1" Then
            gintAfficherSoldesPrevisionnels = CInt(ObjIniRalrerex.LireINI("GENERAL", "AfficherSoldesPrevisionnels", "-1"))
        Else
            gintAfficherSoldesPrevisionnels = 1
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "AfficherEcrituresPrevisionnelles", "-1") <> "-1" Then
            gintAfficherEcrituresPrevisionnelles = CInt(ObjIniRalrerex.LireINI("GENERAL", "AfficherEcrituresPrevisionnelles", "-1"))
        Else
            gintAfficherEcrituresPrevisionnelles = 1
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "AfficherEcrPrevNoeudEcritures", "-1") <> "-1" Then
            gintAfficherEcrPrevNoeudEcritures = CInt(ObjIniRalrerex.LireINI("GENERAL", "AfficherEcrPrevNoeudEcritures", "-1"))
        Else
            gintAfficherEcrPrevNoeudEcritures = 1
        End If


        If ObjIniRalrerex.LireINI("GENERAL", "AfficherEcrituresComplementaires", "-1") <> "-1" Then
            gintAfficherEcrituresComplementaires = CInt(ObjIniRalrerex.LireINI("GENERAL", "AfficherEcrituresComplementaires", "-1"))
        Else
            gintAfficherEcrituresComplementaires = 1
        End If

        ' This flag is never read from the file and is forced off on every load.
        gblnPrechargerObjet = False

        ' AUTOMATISATION

        If ObjIniRalrerex.LireINI("Releves", "InteAuto", "-1") <> "-1" Then
            ' CBool on INI text accepts "True"/"False" in any case and numeric strings. For
            ' example, "0" gives False and "1" gives True.
            gblnIntegrationAuto = CBool(ObjIniRalrerex.LireINI("Releves", "InteAuto", "-1"))
        Else
            gblnIntegrationAuto = False
        End If

        If ObjIniRalrerex.LireINI("Releves", "InteRemisesInconnues", "-1") <> "-1" Then
            gblnIntegrationRemiseInconnues = CBool(ObjIniRalrerex.LireINI("Releves", "InteRemisesInconnues", "-1"))
        Else
            gblnIntegrationRemiseInconnues = True
        End If


        If ObjIniRalrerex.LireINI("Releves", "InteRemisesInconnues", "-1") <> "-1" Then
            gblnIntegrationRemiseInconnues = CBool(ObjIniRalrerex.LireINI("Releves", "InteRemisesInconnues", "-1"))
        Else
            gblnIntegrationRemiseInconnues = True
        End If

        If ObjIniRalrerex.LireINI("Releves", "InteForce", "-1") <> "-1" Then
            gblnForcageIntegration = CBool(ObjIniRalrerex.LireINI("Releves", "InteForce", "-1"))
        Else
            gblnForcageIntegration = False
        End If


        If ObjIniRalrerex.LireINI("Releves", "SuppAuto", "-1") <> "-1" Then
            gblnSuppressionEcritureAuto = CBool(ObjIniRalrerex.LireINI("Releves", "SuppAuto", "-1"))
        Else
            gblnSuppressionEcritureAuto = True
        End If

        If ObjIniRalrerex.LireINI("Releves", "EditionRapport", "-1") <> "-1" Then
            gblnEditionRapportIntegration = CBool(ObjIniRalrerex.LireINI("Releves", "EditionRapport", "-1"))
        Else
            gblnEditionRapportIntegration = True
        End If

        If ObjIniRalrerex.LireINI("Releves", "AffichageLibelle", "-1") <> "-1" Then
            gblnAfficherLibellesComp = CBool(ObjIniRalrerex.LireINI("Releves", "AffichageLibelle", "-1"))
        Else
            gblnAfficherLibellesComp = True
        End If

        If ObjIniRalrerex.LireINI("Releves", "EditionAuto", "-1") <> "-1" Then
            gblnEditionAutomatiqueReleve = CBool(ObjIniRalrerex.LireINI("Releves", "EditionAuto", "-1"))
        Else
            gblnEditionAutomatiqueReleve = True
        End If


        If ObjIniRalrerex.LireINI("Releves", "EditionExtraitsVides", "-1") <> "-1" Then
            gblnEditionExtraitsVides = CBool(ObjIniRalrerex.LireINI("Releves", "EditionExtraitsVides", "-1"))
        Else
            gblnEditionExtraitsVides = True
        End If

        ' Keys in the Portefeuille and Prelevements sections follow the same sentinel-and-default
        ' pattern as the Releves keys above.
        If ObjIniRalrerex.LireINI("Portefeuille", "SaisieAdr", "-1") <> "-1" Then
            gblnSaisieAdresseObligatoire = CBool(ObjIniRalrerex.LireINI("Portefeuille", "SaisieAdr", "-1"))
        Else
            gblnSaisieAdresseObligatoire = True
        End If

        If ObjIniRalrerex.LireINI("Portefeuille", "SaisieAdr", "-1") <> "-1" Then
            gblnSaisieAdresseObligatoire = CBool(ObjIniRalrerex.LireINI("Portefeuille", "SaisieAdr", "-1"))
        Else
            gblnSaisieAdresseObligatoire = True
        End If

        If ObjIniRalrerex.LireINI("Prelevements", "GeneAuto", "-1") <> "-1" Then
            gblnGenerationAutoPrelevement = CBool(ObjIniRalrerex.LireINI("Prelevements", "GeneAuto", "-1"))
        Else
            gblnGenerationAutoPrelevement = False
        End If


        If ObjIniRalrerex.LireINI("Releves", "RelScenario", "-1") <> "-1" Then
            ' String settings such as the default scenario are stored as read, with no check. A
            ' missing key leaves them empty.
            gstrScenarioDefaut = ObjIniRalrerex.LireINI("Releves", "RelScenario", "-1")
        Else
            gstrScenarioDefaut = ""
        End If


        If ObjIniRalrerex.LireINI("GENERAL", "ActiverCompressionBase", "-1") <> "-1" Then
            gintActiverCompressionBase = CInt(ObjIniRalrerex.LireINI("GENERAL", "ActiverCompressionBase", "-1"))
        Else
            gintActiverCompressionBase = 1
        End If

        ' ###### BordTri ######
        If ObjIniRalrerex.LireINI("GENERAL", "TriBordereaux", "-1") <> "-1" Then
            ' The raw sort setting is kept here and normalised further down, after the
            ' transmission size has been read.
            gstrTriBordereaux = ObjIniRalrerex.LireINI("GENERAL", "TriBordereaux", "-1")
        Else
            gstrTriBordereaux = ""
        End If
        '##### FIN BordTri #####

        If ObjIniRalrerex.LireINI("GENERAL", "TailleFichierMaxTransmission", "-1") <> "-1" Then
            ' CLng is used for the maximum transmission file size, so values above the Integer
            ' range can be read. The fallback is 2000000.
            gintTailleFichierMaxTransmission = CLng(ObjIniRalrerex.LireINI("GENERAL", "TailleFichierMaxTransmission", "-1"))
        Else
            gintTailleFichierMaxTransmission = 2000000
        End If

        ' ###### BordTri ######
        If gstrTriBordereaux.Length <> 4 Then
            If gstrTriBordereaux = "1" Then
                gstrTriBordereaux = "1001"
            Else
                gstrTriBordereaux = "0110"
            End If
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "GenererRemisePourAcceptation", "-1") <> "-1" Then
            gintGenererRemisePourAcceptation = CInt(ObjIniRalrerex.LireINI("GENERAL", "GenererRemisePourAcceptation", "-1"))
        Else
            gintGenererRemisePourAcceptation = 0
        End If

        If ObjIniRalrerex.LireINI("Releves", "ActiverCouleursEcritures", "-1") <> "-1" Then
            gintActiverCouleursEcritures = CInt(ObjIniRalrerex.LireINI("Releves", "ActiverCouleursEcritures", "-1"))
        Else
            gintActiverCouleursEcritures = 1
        End If


        If ObjIniRalrerex.LireINI("Releves", "ActiverCouleursEcritures", "-1") <> "-1" Then
            gintActiverCouleursEcritures = CInt(ObjIniRalrerex.LireINI("Releves", "ActiverCouleursEcritures", "-1"))
        Else
            gintActiverCouleursEcritures = 1
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "ImprimanteDefaut", "-1") <> "-1" Then
            gstrImprimanteDefaut = ObjIniRalrerex.LireINI("GENERAL", "ImprimanteDefaut", "-1")
        Else
            gstrImprimanteDefaut = ""
        End If


        ' Detailed entry creation defaults to on when the key is missing.
        If ObjIniRalrerex.LireINI("Releves", "CreationEcrDetail", "-1") <> "-1" Then
            gblnCreationEcritureDetaille = CBool(ObjIniRalrerex.LireINI("Releves", "CreationEcrDetail", "-1"))
        Else
            gblnCreationEcritureDetaille = True
        End If

        ' The two rating keys are read only when this TurboDLL access flag is set. Otherwise
        ' gintActiverCofaceRating and gintIndicePondereCoface keep whatever values they held
        ' before this call.
        If TurboDLL.General.gblnAccessCoface Then
            If ObjIniRalrerex.LireINI("CofaceRating", "ActiverCofaceRating", "-1") <> "-1" Then
                gintActiverCofaceRating = CInt(ObjIniRalrerex.LireINI("CofaceRating", "ActiverCofaceRating", "-1"))
            Else
                gintActiverCofaceRating = 0
            End If

            If ObjIniRalrerex.LireINI("CofaceRating", "IndicePondere", "-1") <> "-1" Then
                gintIndicePondereCoface = CInt(ObjIniRalrerex.LireINI("CofaceRating", "IndicePondere", "-1"))
            Else
                gintIndicePondereCoface = 0
            End If
        End If


        ' Detailed transmission printing defaults to on.
        If ObjIniRalrerex.LireINI("Transmission", "EditionDetaillee", "-1") <> "-1" Then
            gblnEditionDetailleeTrans = CBool(ObjIniRalrerex.LireINI("Transmission", "EditionDetaillee", "-1"))
        Else
            gblnEditionDetailleeTrans = True
        End If

        ' VIREMENT INTERNATIONAUX
        If ObjIniRalrerex.LireINI("Virements Internationaux", "CodeEco", "-1") <> "-1" Then
            gstrCodeEco = ObjIniRalrerex.LireINI("Virements Internationaux", "CodeEco", "-1")
        Else
            gstrCodeEco = "010"
        End If
        ' After loading, a blank code or any of the listed codes is replaced by "010". A stored
        ' "103", for example, ends up as "010", and any code not listed is kept as read.
        Select Case gstrCodeEco
            Case "", "090", "103", "340", "342", "343", "344", "5X1"
                ' La valeur ne sera pas prise en compte faute de code economique correct . 
                gstrCodeEco = "010"
        End Select

        ' The debit index, fee code and payment mode stay as text, without validation, with
        ' defaults "2", "14" and "0".
        If ObjIniRalrerex.LireINI("Virements Internationaux", "IndiceDebitRemise", "-1") <> "-1" Then
            gstrIndiceDebitRemise = ObjIniRalrerex.LireINI("Virements Internationaux", "IndiceDebitRemise", "-1")
        Else
            gstrIndiceDebitRemise = "2"
        End If


        If ObjIniRalrerex.LireINI("Virements Internationaux", "SaisieIBAN", "-1") <> "-1" Then
            gblnSaisieIBANObligatoire = CBool(ObjIniRalrerex.LireINI("Virements Internationaux", "SaisieIBAN", "-1"))
        Else
            gblnSaisieIBANObligatoire = True
        End If

        If ObjIniRalrerex.LireINI("Virements Internationaux", "CodeFrais", "-1") <> "-1" Then
            gstrCodeFrais = ObjIniRalrerex.LireINI("Virements Internationaux", "CodeFrais", "-1")
        Else
            gstrCodeFrais = "14"
        End If


        If ObjIniRalrerex.LireINI("Virements Internationaux", "ModeReg", "-1") <> "-1" Then
            gstrModeReg = ObjIniRalrerex.LireINI("Virements Internationaux", "ModeReg", "-1")
        Else
            gstrModeReg = "0"
        End If

        If ObjIniRalrerex.LireINI("GENERAL", "MailDefaut", "-1") <> "-1" Then
            gblnMailDefaut = CBool(ObjIniRalrerex.LireINI("GENERAL", "MailDefaut", "-1"))
        Else
            gblnMailDefaut = True
        End If

        ' MAJ des téléchargements
        If ObjIniRalrerex.LireINI("GENERAL", "ActiverMAJAuto", "-1") <> "-1" Then
            ' The update setting is kept as a string, defaulting to "1", and is not converted to a
            ' number.
            gstrMAJAutoBPeuro = ObjIniRalrerex.LireINI("GENERAL", "ActiverMAJAuto", "-1")
        Else
            gstrMAJAutoBPeuro = "1"
        End If

        ' Unlike the two rating keys above, this display delay is read whatever the access flag
        ' says. It defaults to 10.
        If ObjIniRalrerex.LireINI("CofaceRating", "DelaiAffichage", "-1") <> "-1" Then
            gintDelaiAffichageCoface = CInt(ObjIniRalrerex.LireINI("CofaceRating", "DelaiAffichage", "-1"))
        Else
            gintDelaiAffichageCoface = 10
        End If

        ' No sentinel is used here: "5" is the read default and is converted directly. A stored
        ' "-1" therefore gives -1, where the sentinel pattern above would have given the default.
        gintNbMaxAnneeEcriture = CInt(ObjIniRalrerex.LireINI("GENERAL", "NbMaxAnneeEcriture", CStr(5)))

        ' Gestion du cours des devises

        If ObjIniRalrerex.LireINI("GENERAL", "CoursDevise", "-1") <> "-1" Then
            gintCoursDevise = CInt(ObjIniRalrerex.LireINI("GENERAL", "CoursDevise", "-1"))
        Else
            gintCoursDevise = 0
        End If

        'Chargement du qualifiant montant ordre pour le VI
        If ObjIniRalrerex.LireINI("Virements Internationaux", "QualifiantMontantOrdre", "-1") <> "-1" Then
            gintQualifiantMontantOrdre = CInt(ObjIniRalrerex.LireINI("Virements Internationaux", "QualifiantMontantOrdre", "-1"))
        Else
            gintQualifiantMontantOrdre = 0
        End If

        ' Chargement de la gestion de l'ultimate
        If ObjIniRalrerex.LireINI("SCT", "DateActivationUltimate", "-1") <> "-1" Then
            ' Today's date is built as yyyyMMdd text, padding one-digit months and days with a
            ' leading zero, so that it has the same length and order as the date rebuilt from the
            ' file.
            Dim DTserveur As String = System.DateTime.Today.Year.ToString()
            If System.DateTime.Today.Month.ToString().Length = 1 Then
                DTserveur += "0" + System.DateTime.Today.Month.ToString()
            Else
                DTserveur += System.DateTime.Today.Month.ToString()
            End If

            If System.DateTime.Today.Day.ToString().Length = 1 Then
                DTserveur += "0" + System.DateTime.Today.Day.ToString()
            Else
                DTserveur += System.DateTime.Today.Day.ToString()
            End If


            ' The stored value is read as month/day/year with separators at positions 2 and 5:
            ' "AA/BB/CCCC" becomes "CCCCAABB". A value shorter than ten characters makes Substring
            ' throw, and the settings after it are not loaded.
            Dim DTINI As String = ObjIniRalrerex.LireINI("SCT", "DateActivationUltimate", "-1").Substring(6, 4).ToString()
            DTINI += ObjIniRalrerex.LireINI("SCT", "DateActivationUltimate", "-1").Substring(0, 2).ToString()
            DTINI += ObjIniRalrerex.LireINI("SCT", "DateActivationUltimate", "-1").Substring(3, 2).ToString()

            ' Both strings are eight digits, so comparing them as text orders them like dates. The
            ' flag is 1 only when the activation date is strictly before today; an activation date
            ' of today gives 0.
            If CStr(DTINI) < CStr(DTserveur) Then
                gintUltimateDate = 1
            Else
                gintUltimateDate = 0
            End If
            ' Only the exact text "1" enables the feature; "True" or a missing key gives 0. When
            ' DateActivationUltimate is absent, gintUltimateDate is not touched at all.
            If ObjIniRalrerex.LireINI("SCT", "AutoriserUltimate", "-1") = "1" Then
                gintUltimate = 1
            Else
                gintUltimate = 0
            End If
        Else
            gintUltimate = 0
        End If

        ' From here on, keys are read with real defaults and passed straight to CBool. A stored
        ' "-1" therefore converts to True, because CBool treats any non-zero numeric string as
        ' True.
        If CBool(ObjIniRalrerex.LireINI("RELEVES", "RapprochementAuto", CStr(False))) Then
            gblnRapprochementAuto = True
        Else
            gblnRapprochementAuto = False
        End If

        gblnLancementRapprochementApresIntegration = CBool(ObjIniRalrerex.LireINI("RELEVES", "RapprochementApresIntegration", CStr(False)))

        ' S00851 Soutien 2010 page 263
        gblnUtiliseCodeOperationEtLibelle = CBool(ObjIniRalrerex.LireINI("RELEVES", "UtiliserCodeOpe", CStr(False)))

        ' ANO 219 - 16537
        gblnUtiliseCodeOperationDansEdition = CBool(ObjIniRalrerex.LireINI("RELEVES", "LibelleCodeOpeDansEdition", CStr(False)))

        gblnUtiliserEcritureNonAffectees = CBool(ObjIniRalrerex.LireINI("RELEVES", "EcritureNonAffectees", CStr(False)))

        '######################## 160 ##########################
        gblnConversionAutomatique160 = CBool(ObjIniRalrerex.LireINI("GENERAL", "Conv160", "False"))
        '##################### 320 #############################
        gblnConversionAutomatique320 = CBool(ObjIniRalrerex.LireINI("GENERAL", "Conv320", "False"))
        '#################### AVP ##############################
        gblnConversionAutomatiqueAVP = CBool(ObjIniRalrerex.LireINI("GENERAL", "ConvAVP", "False"))


        gblnCorrectionBicIbanAutomatique = CBool(ObjIniRalrerex.LireINI("GENERAL", "CorrectionBicIbanAutomatique", CStr(False)))

        gblnConversionAutomatiqueCamt54 = CBool(ObjIniRalrerex.LireINI("GENERAL", "ConvAutoCamt54", CStr(False)))

        ' S01588 - page 474
        TurboDLL.General.gintDelaiRappelExpMandat = TurboDLL.General.TransformeCInt(ObjIniRalrerex.LireINI("GENERAL", "DelaiRappelExpMandat", CStr(90)), CDec(90))

        ' ANO 199
        gblnDeclencherAutomatisationIntegrationEcrituresComptables = CBool(ObjIniRalrerex.LireINI("RELEVES", "AutomatiserIntegrationEcrituresComptables", CStr(False)))

        ' ANO 127 - 13956
        gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables = CBool(ObjIniRalrerex.LireINI("RELEVES", "ValiderAutoPropositionIntegration", CStr(False)))

        ' S01433
        gblnAnalyseRapideFichier = CBool(ObjIniRalrerex.LireINI("GENERAL", "AnalyseRapideFichier", CStr(False)))

        ' ANO 167 - 14833
        gblnPoserQuestionEditonBordereauLorsCreation = CBool(ObjIniRalrerex.LireINI("GENERAL", "PoserQuestionEditionRemiseLorsCreation", CStr(True)))

        ' This connection-state option is stored in the TurboDLL database module and not in a
        ' local global.
        TurboDLL.BaseDeDonnees.gblnCheckConnectionState = CBool(ObjIniRalrerex.LireINI("GENERAL", "CheckConnectionState", "False"))

        gblnControleBicIbanCreationRemise = CBool(ObjIniRalrerex.LireINI("GENERAL", "ControleBicIbanCreationRemise", CStr(True)))

        ' BLOMAND-63
        gblnGenerationApresIntegration = CBool(ObjIniRalrerex.LireINI("Releves", "GenerationSoldeApresIntegration", CStr(True)))


        ' BLOMAND-64
        gblnEditerLettresNotification = CBool(ObjIniRalrerex.LireINI("GENERAL", "EditerCourriersNotification", CStr(True)))

        ' The default "false" is lower case, which CBool accepts just as it accepts "False".
        TurboDLL.TSS.gblnFullLogDebug = CBool(ObjIniRalrerex.LireINI("TSS", "Debug_Log", "false"))


        gblnControleMandatObsolete = CBool(ObjIniRalrerex.LireINI("GENERAL", "ControleMandatObsolete", CStr(True)))

        ' BLOMAND-70 - changement de la date de fin de migration
        Dim datefinmigration = ObjIniRalrerex.LireINI("GENERAL", "DateFinMigration", "01/02/2017")
        ' The date is rewritten only when the stored value still equals the older fixed date
        ' tested here and the state flag reads 0, or is missing and defaults to "0". A missing
        ' DateFinMigration defaults to the newer value, so it never triggers this branch.
        If datefinmigration = "01/02/2014" AndAlso TurboDLL.General.TransformeCInt(ObjIniRalrerex.LireINI("GENERAL", "EtatDateFinMigration", "0"), CDec(0)) = 0 Then
            ' The new date is written together with EtatDateFinMigration = "1". Once the state
            ' flag is 1, the condition is false on later loads, even if the old date is put back
            ' by hand.
            ObjIniRalrerex.EcrireINI("GENERAL", "DateFinMigration", "01/02/2017")
            ObjIniRalrerex.EcrireINI("GENERAL", "EtatDateFinMigration", "1")
        End If

    End Sub

End Module
