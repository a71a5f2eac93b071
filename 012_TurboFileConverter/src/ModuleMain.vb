' Command-line entry point that reads settings from Bpeuro.ini and parses command-line switches
' into module-level globals. It then does one of three things: hands off to
' InstantPayment.IpIserSCTv4, cuts a SEPA file, or converts or corrects one payment file. For a
' conversion, the input type returned by Pivot.GetFileType drives the rest of the run: a
' serial-number check, a line-ending repair by DecoupageFichier, an optional split into CFONB
' chunks that are each passed back through Main, a NewPivot loader, and an SCT or SDD writer.
' Problems become report entries through NewPivot.AddEntreeRapportPivot. The exit code is 1 once
' GblnErreurDetectee is set and 0 otherwise. NewPivot.GenererRapport writes the report unless an
' Exit Sub inside the Try has already left Main.
Imports TurboDLL.General
Imports TurboDLL
Imports System.IO
Imports TurboFileConverter.DecoupeFichier
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.Text
Imports System.Xml
Imports TurboDLL.GestionLogs
Imports System.Runtime.InteropServices


''' <summary>
''' Holds the shared ini reader and the Win32 console imports next to Main. Main publishes
''' everything it reads from the ini file and from the switches as globals, so the conversion
''' routines called later work from that state rather than from parameters.
''' </summary>
Public Module ModuleMain
    ''' <summary>
    ''' Assigned at the start of Main from Bpeuro.ini in the executable's folder. Main reads
    ''' NEWAMENDEMENT through this shared reader and every other setting through a second, local
    ''' reader opened on the same file.
    ''' </summary>
    Public GBPEuroIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni
    ''' <summary>
    ''' We override the AttachConsole function from kernel32.dll
    ''' to catch the Console object if it was closed.
    ''' https://stackoverflow.com/questions/26844008/console-writeline-is-not-responding-anymore
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Function AttachConsole(dwProcessId As Int32) As Boolean
    End Function

    ''' <summary>
    ''' Detaches the process from the console that AttachConsole joined, once PrintArguments has
    ''' written its text.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Function FreeConsole() As Boolean
    End Function

    ''' <summary>
    ''' EXEMPLE D'UTILISATION :
    ''' TurboFileConverter.exe /fileFrom="FICHIERAConvertir" /fileTo="FICHIERConverti" 
    ''' </summary>
    Sub Main(ParamArray args() As String)
        'Return Code de l'application :
        ': 0 tout les fichiers converti
        ': 1 erreur générale
        Try

            ' The configuration path is taken from the executable's directory, not the current
            ' directory, so the converter can be started from any working folder.
            Dim strFileConfiguration As String = My.Application.Info.DirectoryPath & "\Bpeuro.ini"
            GBPEuroIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strFileConfiguration)

            Dim gFichierIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strFileConfiguration)

            ' Each value comes back as a string, including the defaults "TRUE", "False" and
            ' numeric text. It is converted implicitly when assigned to the global, so a value
            ' that cannot be converted throws and lands in the outer Catch.
            GblnNewMethodeAmendement = GBPEuroIni.LireINI("GENERAL", "NEWAMENDEMENT", "FALSE")

            gblnDebug = gFichierIni.LireINI("Convertisseur", "Debug", "False")
            ' The date is parsed with fr-FR rules, so it is read day first whatever the machine's
            ' culture. An unparseable value throws and ends the run through the outer Catch.
            gDateFinMigration = Date.Parse(gFichierIni.LireINI("General", "DateFinMigration", "01/02/2017"), System.Globalization.CultureInfo.GetCultureInfo("fr-FR"))
            gblnBloquerCreationMandats = gFichierIni.LireINI("GENERAL", "BloquerCreationMandats", "False")
            gblnSupprimerExtensionFichierCree = gFichierIni.LireINI("GENERAL", "SupprimerExtensionFichierCree", "False")
            gblnRapprocherRUMUniquementAvecCompteBancaire = gFichierIni.LireINI("GENERAL", "RapprocherRUMAvecComptesBancaire", "False")

            ' NBRemiseDecoupeFichier and NBMaxOpeDecoupage are stored here only; their defaults
            ' are 0 and 20 when the keys are absent.
            gintNBRemiseDecoupeFichier = gFichierIni.LireINI("GENERAL", "NBRemiseDecoupeFichier", "0")
            gintNBMaxOpeDecoupage = gFichierIni.LireINI("GENERAL", "NBMaxOpeDecoupage", "20")
            ' This read has its own empty Catch, so a non-numeric LIMIT_NB_TRANSACTION leaves
            ' BaseDeDonnees.LIMIT_NB_TRANSACTION at whatever value it already had instead of
            ' stopping the run.
            Try
                BaseDeDonnees.LIMIT_NB_TRANSACTION = gFichierIni.LireINI("GENERAL", "LIMIT_NB_TRANSACTION", "10000")
            Catch ex As Exception
            End Try
            gblnSeparerVirementsBloquants = gFichierIni.LireINI("GENERAL", "SeparerVirementsBloquants", "False")
            gintSMRNBMissivesDecoupeFichier = gFichierIni.LireINI("SMR", "SMRNbMaxMissives", "0")
            gintSMRTailleMaxFichier = gFichierIni.LireINI("SMR", "SMRTailleMaxFichier", "0")
            ' The default of -1 keeps CFONB splitting off, because splitting further down only
            ' starts when this value is greater than 3.
            gIntMaxNbLignesCFONB = TransformeCInt(gFichierIni.LireINI("GENERAL", "MaxNbLignesCFONB", "-1"))
            gstrChargeBearer = gFichierIni.LireINI("GENERAL", "CHARGEBEARER", "")
            gblnConcatenerRapports = gFichierIni.LireINI("GENERAL", "ConcatenerRapports", "True")

            ' Fixes the technical report file name and turns off message boxes, so a batch run
            ' never waits on a dialog.
            TSS.gstrFileNameRapportTSS = "RapportDeConversion.txt"
            Alerte1.gblnNoErrorOrWarningMessageBox = True

            ' With no arguments, or with the listing switch, only the usage text is printed. The
            ' Exit Sub still runs the Finally but skips GenererRapport.
            If args.Length < 1 OrElse GetIsListageArgument(args) Then
                PrintArguments()
                Exit Sub
            End If

            ' Each switch is stored in a global before any database work, because the branches
            ' below and the conversion routines read these globals rather than args.
            gstrConvertIP = GetConvertIP(args)
            gstrFileToCut = GetFileToCut(args)
            gstrFileTo = GetFileTo(args)
            gstrFileErr = GetFileErr(args)
            gstrFileBak = GetFileBak(args)
            gstrICSparDefaut = GetICS(args)
            gblnIsFromSev2 = GetIsFromSev2(args)
            gstrFileRapportConversion = GetFileRapportConversion(args)
            gstrFileRapportFormate = GetFileRapportFormate(args)
            gblnPasRenommageCamt54 = GetPasRenommageCamt54(args)
            ' Switches without a dedicated getter are looked up by name and passed through
            ' TransformeCBool or TransformeCStr, so an absent switch still yields a usable value.
            gblnHighPriority = TransformeCBool(GetArgumentLigneDeCommande(args, "HighPriority"))
            gstrCategoryPurpose = TransformeCStr(GetArgumentLigneDeCommande(args, "CategoryPurpose"))
            gblnPreventDecoupage = TransformeCBool(GetArgumentLigneDeCommande(args, "PreventDecoupageCFONB"))

            ' Both ICS checks run before anything is thrown, so a run that fails both reports both
            ' messages.
            Dim blnErreurBloquantPreLancement As Boolean = False
            ' Characters 5 to 7 of the ICS are dropped before the check. For example,
            ' "FR12ZZZ123456" is tested as "FR12" & "123456". GeneralControlerIban must then
            ' return the string "97", or the ICS is reported as badly formatted.
            If (Not IsEmpty(gstrICSparDefaut)) AndAlso GeneralControlerIban(Left(gstrICSparDefaut, 4) & Mid(gstrICSparDefaut, 8)) <> "97" Then
                NewPivot.AddEntreeRapportPivot("L'ICS spécifié est mal formaté.")
                blnErreurBloquantPreLancement = True
            End If
            ' An ICS given without /creationCompteAuto is refused, because the ICS is only used
            ' when accounts are created automatically.
            gblnCreationCompteAuto = GetCreationCompteAuto(args)
            If gblnCreationCompteAuto = False AndAlso (Not IsEmpty(gstrICSparDefaut)) Then
                NewPivot.AddEntreeRapportPivot("Il y a un ICS par défaut de spécifié mais la création de compte en auto (/creationCompteAuto) n'est pas activée.")
                blnErreurBloquantPreLancement = True
            End If
            If blnErreurBloquantPreLancement = True Then
                ' The message set here is reported as "Erreur : La conversion est impossible." by
                ' the outer Catch, after the two specific report entries above.
                Throw New Exception("La conversion est impossible.")
            End If

            ' The profile name chooses which database set ChargementConfigXML loads.
            gstrNomUtilisateurProfilEnCours = GetProfil(args)

            ' A standalone run archives the previous report and removes the log copy, so this
            ' run's report starts empty. Failures here are ignored. Runs with gblnIsFromSev2 set
            ' keep the existing report.
            If gblnIsFromSev2 = False Then
                Try
                    archiverRapport()
                    If File.Exists(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt") Then
                        File.Delete(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt")
                    End If
                Catch ex As Exception
                End Try
            End If
            ' A configuration failure is reported and Main leaves from inside the Try. The Finally
            ' sets the exit code, but GenererRapport is never called.
            If LanceurGeneral.ChargementConfigXML(gstrNomUtilisateurProfilEnCours) = False Then
                NewPivot.AddEntreeRapportPivot("Problème au chargement du Config XML")
                Exit Sub
            End If

            ' Picks a random user id from 0 to 999999999 for this run.
            gintIdUtilisateur = rnd.Next(0, 1000000000)
            ' Every later database operation in this run uses the first entry of
            ' glstCheminBaseDeDonnee as its data path.
            BaseDeDonnees.gstrCheminDonnees = glstCheminBaseDeDonnee(0)
            ' The three modes are tested in order: an IP conversion wins over file cutting, which
            ' wins over normal conversion. The first two leave Main at once, skipping the report.
            If gstrConvertIP IsNot Nothing AndAlso gstrConvertIP <> "" Then
                InstantPayment.IpIserSCTv4(gstrConvertIP)
                Exit Sub
            ElseIf gstrFileToCut IsNot Nothing AndAlso gstrFileToCut <> "" Then

                ' A failure to open the databases is only logged to SEv2Erreur.log;
                ' DecoupageFichierSEPA is still called afterwards.
                If BaseDeDonnees.OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite) = False Then
                    AddEntreeRapport("TurboFileConverter : Problème lors de l'ouverture des bases ", "SEv2Erreur.log", ajoutDate:=True)
                End If
                DecoupeFichier.DecoupageFichierSEPA()
                Exit Sub
            Else

                'Méthode de traitement de la comptbilisaiton des opérations SCT
                Dim strTypeComptabilisationSCT As String = gFichierIni.LireINI("SCT", "Comptabilisation", "NonSpecifiee")
                ' The [SCT] Comptabilisation key chooses between unit and batch booking; any other
                ' value, including the "NonSpecifiee" default, takes the Case Else.
                Select Case strTypeComptabilisationSCT
                    Case "Unitaire"
                        gblnBatchBookingSCT = False
                    Case "Globale"
                        gblnBatchBookingSCT = True
                    Case Else
                        gblnBatchBookingSCT = Nothing
                End Select

                Dim ftFileFromType As General.FormatDeFichierEnEntree

                ' When the run reaches this point, the length check earlier in Main has already
                ' guaranteed at least one argument.
                If args.Length >= 1 Then
                    gstrFileFrom = GetFileFrom(args)

                    ' Quotes are stripped so a path given as /fileFrom="C:\a b\f.txt" can be
                    ' passed straight to File.Exists and FileInfo.
                    gstrFileFrom = gstrFileFrom.Replace(ControlChars.Quote, String.Empty)

                    ' The detected type chooses every later step: which serial-number right is
                    ' checked, whether line endings are repaired, which loader runs, and which
                    ' writer produces the output.
                    ftFileFromType = Pivot.GetFileType(gstrFileFrom)

                    'Récupération du type du fichier

                    If ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCTv3 OrElse ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCTv4 OrElse ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SDD Then
                        ' SEPA input is corrected in place, not converted, which is why the report
                        ' heading differs.
                        NewPivot.AddEntreeRapportPivot("**** Correction BIC-IBAN du fichier : " + gstrFileFrom)
                    Else
                        NewPivot.AddEntreeRapportPivot("**** Conversion du fichier : " + gstrFileFrom)
                    End If

                Else

                    Throw New Exception("Argument invalide")

                End If

                ' Set to 1 in advance, but the Finally always overwrites the exit code from
                ' GblnErreurDetectee.
                Environment.ExitCode = 1
                ' French-only bank lookups are the default here. The CFONB 320 and SEPA branches
                ' below turn this off.
                BaseDeDonnees.gblnOnlyFR = True
                ' An empty path or a missing file aborts before any database is touched.
                If gstrFileFrom = "" OrElse File.Exists(gstrFileFrom) = False Then
                    Throw New Exception("Fichier à convertir introuvable")
                End If
                'Teste si le numéro de convertisseur accepte ce fichier :
                Dim blnMAJ As Boolean = False

                ' Checked before LanceurGeneralMainTSS, so databases locked in exclusive mode stop
                ' the run before the launcher and the schema update.
                If BaseDeDonnees.OuvertureBasesDeDonneesAutorisee = False Then
                    Throw New Exception("Les bases de données sont vérouillées en mode exclusif.")
                End If

                'On lance le launcher general pour récupérer les AccesModule
                If LanceurGeneral.LanceurGeneralMainTSS() = False Then
                    Throw New Exception("Erreur au lancement.")
                End If
                ' The rights below are read after LanceurGeneralMainTSS has run. If blnMAJ is True
                ' after this update step, the run stops further down instead of converting.
                MiseAJourBases.MiseAJourBasesDeDonnees(blnMAJ)

                ' These serial-number rights are combined with the file type in the condition
                ' below; a file whose type lacks its matching right goes to the Else at the end.
                Dim blnConvertisseurSCT As Boolean = AccesModule.NumeroSerie.ConvertisseurSCT
                Dim blnConvetisseurSDD As Boolean = AccesModule.NumeroSerie.ConvertisseurSDD
                Dim blnConvetisseurSMR As Boolean = AccesModule.NumeroSerie.Restitution_SEPA

                Dim blnTestComIBAN As Boolean = True

                ' AndAlso binds tighter than OrElse, so this reads as: CFONB SCT types with
                ' ConvertisseurSCT, or SEPA SCT and MT940 types with SEPACreditTransfert, or CFONB
                ' 160 debits with ConvertisseurSDD, or SEPA SDD with SEPADebitDirect, or CAMT_54
                ' with Restitution_SEPA. CFONB_160_Virements_Ordinaires is Automatique.
                If (ftFileFromType = General.FormatDeFichierEnEntree.Automatique OrElse
                            ftFileFromType = General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie OrElse
                            ftFileFromType = General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens OrElse
                            ftFileFromType = General.FormatDeFichierEnEntree.CFONB_240_VMO) And blnConvertisseurSCT _
                        OrElse (ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCTv3 OrElse ftFileFromType = General.FormatDeFichierEnEntree.MT940 OrElse ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCTv4 OrElse ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCT_DE OrElse ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCT_DE3) _
                        AndAlso AccesModule.NumeroSerie.SEPACreditTransfert _
                    OrElse (ftFileFromType = General.FormatDeFichierEnEntree.CFONB_160_Prelevements AndAlso blnConvetisseurSDD) OrElse (ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SDD AndAlso AccesModule.NumeroSerie.SEPADebitDirect) OrElse (ftFileFromType = General.FormatDeFichierEnEntree.CAMT_54 AndAlso blnConvetisseurSMR) Then

                    If blnMAJ = True Then
                        'On doit passer par le TurboUpdate (Ancienne version du convertisseur)
                        Throw New Exception("Attention ! Un TurboUpdate est nécessaire.")
                    Else
                        ' Everything from file sizing to writing the output needs the databases
                        ' open in read-write mode; otherwise only an access error is reported.
                        If BaseDeDonnees.OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite) Then

                            Dim fInfo As New FileInfo(gstrFileFrom)
                            ' Reads the size limit in bytes, with 100000 as the default when the
                            ' key is absent.
                            Dim iLimiteModeSansAcces As Integer = TurboDLL.GestionDesFichiersIni.LireFichierINI(Application.StartupPath & "\bpeuro.ini", "GENERAL", "LimiteModeSansAcces", 100000)

                            ' A file larger than the limit turns on the mode without access. With
                            ' the default of 100000, a 150000-byte file sets it and a 90000-byte
                            ' file does not. The flag is later passed to
                            ' ControleCoherenceBIC_IBAN.
                            gblnModeSansAcces = fInfo.Length > iLimiteModeSansAcces

                            ' Line breaks of fixed-width CFONB input are repaired in place before
                            ' any loader reads the file.
                            DecoupageFichier(gstrFileFrom, ftFileFromType)
                            ' Splitting only happens when MaxNbLignesCFONB is above 3 and the run
                            ' is not itself a chunk; recursive calls set PreventDecoupageCFONB so
                            ' they never split again.
                            If gIntMaxNbLignesCFONB > 3 AndAlso gblnPreventDecoupage = False Then
                                Dim lstListeFileOutDecoupe As List(Of String)
                                If ftFileFromType = General.FormatDeFichierEnEntree.CFONB_160_Prelevements OrElse ftFileFromType = General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires OrElse ftFileFromType = General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie Then
                                    lstListeFileOutDecoupe = New List(Of String)
                                    ' Only the "OK" result splits the file. Any other result falls
                                    ' through and the whole file is converted in one run.
                                    If General.DecoupageFichierCFONB(gstrFileFrom, lstListeFileOutDecoupe) = "OK" Then

                                        ' The original is kept beside itself with a .BAK
                                        ' extension. For example, C:\in\pay.txt becomes
                                        ' C:\in\pay.BAK. An existing backup is deleted first,
                                        ' because File.Move throws when the destination already
                                        ' exists.
                                        Dim strCheminSauvegarde As String = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFileFrom), IO.Path.GetFileNameWithoutExtension(gstrFileFrom) + ".BAK")
                                        If IO.File.Exists(strCheminSauvegarde) Then
                                            IO.File.Delete(strCheminSauvegarde)
                                        End If
                                        IO.File.Move(gstrFileFrom, strCheminSauvegarde)
                                        For Each strRecupFileOutDecoupe As String In lstListeFileOutDecoupe
                                            ' myArgs has one more slot than args, since VB array
                                            ' bounds are upper bounds. For example, 2 arguments
                                            ' give 3 slots: the copy fills slots 0 and 1, and the
                                            ' last slot receives the no-split switch.
                                            Dim myArgs(args.Length) As String
                                            args.CopyTo(myArgs, 0) 'je copie le contenu de args dans myArgs
                                            'J'écrase juste le chemin du nouveau fichier
                                            For k As Integer = 0 To args.Length - 1
                                                ' The match is case-insensitive, and only the
                                                ' /fileFrom switch is rewritten, quoted, so every
                                                ' other switch is passed unchanged to each chunk's
                                                ' run.
                                                If args(k).ToLower.StartsWith("/filefrom") Then
                                                    myArgs(k) = "/fileFrom=" & ControlChars.Quote & strRecupFileOutDecoupe & ControlChars.Quote
                                                End If
                                            Next
                                            myArgs(myArgs.Length - 1) = "/PreventDecoupageCFONB=True"
                                            ' Each chunk goes through the whole of Main again and
                                            ' writes its own report and exit code. Main itself
                                            ' only ever sets GblnErreurDetectee to True, so a
                                            ' failed chunk leaves it set for the chunks that
                                            ' follow.
                                            Main(myArgs)
                                            GC.Collect()
                                        Next
                                        ' Leaving here skips the outer run's own report; the chunk
                                        ' runs have already produced theirs.
                                        Exit Sub
                                    End If
                                End If
                            End If

                            Dim blnConversionStandard As Boolean = False

                            ' The SEPA types go to the correction branch; every other type must be
                            ' matched by a loader below, or the Case Else aborts the run.
                            If (ftFileFromType <> General.FormatDeFichierEnEntree.SEPA_SCTv3 AndAlso
                                            ftFileFromType <> General.FormatDeFichierEnEntree.SEPA_SCTv4 AndAlso
                                           ftFileFromType <> General.FormatDeFichierEnEntree.SEPA_SDD) Then
                                Select Case ftFileFromType
                                    Case General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires, General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie
                                        NewPivot.RemplirPivotCFONB_160(gstrFileFrom, ftFileFromType)
                                    Case General.FormatDeFichierEnEntree.CFONB_240_VMO
                                        NewPivot.RemplirPivotCFONB_240(gstrFileFrom)
                                        ' CFONB 240 turns off the writer step, so no SCT file is
                                        ' produced by this run.
                                        blnTestComIBAN = False

                                    Case General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens
                                        ' European transfers need foreign bank data, so the
                                        ' French-only restriction is lifted and the in-memory bank
                                        ' table is reloaded for the listed countries.
                                        BaseDeDonnees.gblnOnlyFR = False
                                        GeneralRecupererPaysEuropeens()
                                        Dim strListePayEuro As String = ""
                                        ' gstrListePaysEuropeens is read right after
                                        ' GeneralRecupererPaysEuropeens and split on commas. Each
                                        ' code is trimmed, stripped of single quotes, passed
                                        ' through Crypter and quoted. For example, "FR, DE"
                                        ' becomes 'x','y', where x and y are Crypter's output for
                                        ' FR and DE, and that list is compared with
                                        ' IbanCountryCode.
                                        For Each strPays As String In gstrListePaysEuropeens.Split(","c)
                                            If strListePayEuro.Length > 0 Then
                                                strListePayEuro = strListePayEuro & ","
                                            End If
                                            strListePayEuro = strListePayEuro & "'" & Crypter(strPays.Replace("'", "").Trim) & "'"
                                        Next
                                        InitialisationBase(BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque, , String.Format("SELECT * FROM BANQUE WHERE IbanCountryCode IN ({0})", strListePayEuro))

                                        NewPivot.RemplirPivotCFONB_320(gstrFileFrom)
                                    Case General.FormatDeFichierEnEntree.CFONB_160_Prelevements
                                        ' The mandate limit and the current count from the MANDAT
                                        ' table are loaded before RemplirPivotCFONB_160 runs for
                                        ' direct debits.
                                        gblnReferenceMandatManuelle = TurboDLL.General.SDDisGenerationRUMPersonnalisee
                                        gintLimitMandat = Acceuil.GetLimiteMandat
                                        gintNbMandat = TransformeCInt(BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)(0))

                                        If gblnReferenceMandatManuelle Then
                                            ' In manual reference mode, the rules are stored as
                                            ' Base64 text of an XML-serialized
                                            ' ReferenceMandatManuelle in PARAM_DIVERS under
                                            ' CONVERSION_EXTERNE. A missing row, or a decoded
                                            ' object with no rules, aborts the conversion.
                                            Dim parRegleANBDD As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_EXTERNE'", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
                                            If parRegleANBDD Is Nothing Then
                                                Throw New Exception("La générération de référence de mandat est en mode manuel mais aucune règle de création n'est spécifiée.")
                                            Else
                                                Dim xmlRefMandatSer As New Xml.Serialization.XmlSerializer(GetType(TurboDLL.General.ReferenceMandatManuelle))
                                                Using ms As New IO.MemoryStream(System.Convert.FromBase64String(parRegleANBDD("VALEUR_PARAM")))
                                                    gRefMandatManuelle = xmlRefMandatSer.Deserialize(ms)
                                                    If IsNothing(gRefMandatManuelle) = True OrElse IsNothing(gRefMandatManuelle.ReglesCreation) = True OrElse gRefMandatManuelle.ReglesCreation.Count = 0 Then
                                                        Throw New Exception("La générération de référence de mandat est en mode personnalisé mais aucune règle de création n'est spécifiée, la conversion a été annulée.")
                                                    End If
                                                End Using
                                            End If
                                        End If

                                        NewPivot.RemplirPivotCFONB_160(gstrFileFrom, ftFileFromType)
                                    Case General.FormatDeFichierEnEntree.CAMT_54
                                        ' ConversionCamt54 is called without a path; like MT940 it
                                        ' turns off the SCT and SDD writers below.
                                        NewPivot.ConversionCamt54()
                                        blnTestComIBAN = False
                                    Case General.FormatDeFichierEnEntree.MT940
                                        NewPivot.ConversionCamt53(gstrFileFrom)
                                        blnTestComIBAN = False
                                    Case General.FormatDeFichierEnEntree.SEPA_SCT_DE
                                        Try
                                            ' These variants only get their namespace rewritten in
                                            ' place. The file is read as UTF-8 unless a byte order
                                            ' mark says otherwise, and rewritten as UTF-8, which File.WriteAllText
                                            ' writes with a byte order mark. The Exit Sub skips
                                            ' the database close and the report.
                                            'Replace strTexte replace dans un fichier texte le "pain.001.002.03" par un "pain.001.001.03"
                                            File.WriteAllText(gstrFileFrom, Replace(System.IO.File.ReadAllText(gstrFileFrom), "pain.001.002.03", "pain.001.001.03"), System.Text.Encoding.UTF8)
                                            Exit Sub
                                        Catch ex As Exception
                                            Throw New Exception("Traitement pain.001.002.03 impossible " + ex.Message)
                                        End Try
                                    ' Same in-place namespace rewrite as the SEPA_SCT_DE case
                                    ' above, for the 003 variant.
                                    Case General.FormatDeFichierEnEntree.SEPA_SCT_DE3
                                        Try
                                            'Replace strTexte replace dans un fichier texte le "pain.001.003.03" par un "pain.001.001.03"
                                            File.WriteAllText(gstrFileFrom, Replace(System.IO.File.ReadAllText(gstrFileFrom), "pain.001.003.03", "pain.001.001.03"), System.Text.Encoding.UTF8)
                                            Exit Sub
                                        Catch ex As Exception
                                            Throw New Exception("Traitement pain.001.003.03 impossible " + ex.Message)
                                        End Try
                                    Case Else
                                        ' This exact message is matched in the outer Catch and
                                        ' reported without the "Erreur : " prefix.
                                        Throw New Exception("Traitement impossible")
                                End Select

                            ElseIf ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCTv3 OrElse ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SCTv4 OrElse ftFileFromType = General.FormatDeFichierEnEntree.SEPA_SDD Then
                                ' SEPA input is only checked and corrected for BIC/IBAN
                                ' consistency, with bank lookups opened to all countries. Turning
                                ' off blnTestComIBAN stops the writers below from producing a
                                ' converted file.
                                BaseDeDonnees.gblnOnlyFR = False
                                ControleCoherenceBIC_IBAN(ftFileFromType, gstrFileFrom, gblnModeSansAcces)
                                blnTestComIBAN = False
                            End If


                            ' Default output names are made only when /fileTo was not given, and
                            ' only for CFONB input; other types keep whatever /fileTo held.
                            If IsEmpty(gstrFileTo) Then
                                Select Case ftFileFromType
                                    Case General.FormatDeFichierEnEntree.CFONB_160_Prelevements
                                        If gblnSupprimerExtensionFichierCree Then
                                            gstrFileTo = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFileFrom), IO.Path.GetFileNameWithoutExtension(gstrFileFrom)) & CStr(IIf(IO.Path.GetExtension(gstrFileFrom).ToUpper() <> ".SDD", ".SDD", ""))
                                            gstrFileErr = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFileFrom), IO.Path.GetFileNameWithoutExtension(gstrFileFrom)) + ".ERR"
                                            gstrFileBak = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFileFrom), IO.Path.GetFileNameWithoutExtension(gstrFileFrom)) + ".BAK"
                                        Else
                                            ' Without that setting, the extension is appended, so
                                            ' prel.txt gives prel.txt.SDD. An input already ending
                                            ' in .SDD gives an output path equal to the input
                                            ' path.
                                            gstrFileTo = gstrFileFrom & CStr(IIf(IO.Path.GetExtension(gstrFileFrom).ToUpper() <> ".SDD", ".SDD", ""))
                                        End If
                                    Case General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires, General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie, General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens, General.FormatDeFichierEnEntree.CFONB_240_VMO
                                        If gblnSupprimerExtensionFichierCree Then
                                            ' Same naming rules as the SDD case above, with .SCT
                                            ' as the target extension for transfer formats.
                                            gstrFileTo = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFileFrom), IO.Path.GetFileNameWithoutExtension(gstrFileFrom)) & CStr(IIf(IO.Path.GetExtension(gstrFileFrom).ToUpper() <> ".SCT", ".SCT", ""))
                                            gstrFileErr = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFileFrom), IO.Path.GetFileNameWithoutExtension(gstrFileFrom)) + ".ERR"
                                            gstrFileBak = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFileFrom), IO.Path.GetFileNameWithoutExtension(gstrFileFrom)) + ".BAK"
                                        Else
                                            gstrFileTo = gstrFileFrom & CStr(IIf(IO.Path.GetExtension(gstrFileFrom).ToUpper() <> ".SCT", ".SCT", ""))
                                        End If
                                End Select
                            End If

                            'Création du fichier converti

                            If Not NewPivot.FichierPivot Is Nothing Then
                                ' Writers run only when a loader filled FichierPivot and
                                ' blnTestComIBAN is still True. This holds for the CFONB 160
                                ' transfer, CFONB 320 and CFONB 160 direct-debit paths.
                                If blnTestComIBAN Then
                                    If ftFileFromType = General.FormatDeFichierEnEntree.Automatique OrElse
                                        ftFileFromType = General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie OrElse
                                        ftFileFromType = General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens OrElse
                                        ftFileFromType = General.FormatDeFichierEnEntree.CFONB_240_VMO Then
                                        ' The [SCT] ActiverSCTv4 key picks the output version: 0,
                                        ' the default, writes SCT v3 and any other integer writes
                                        ' v4. A non-numeric value throws in CInt.
                                        If CInt(gFichierIni.LireINI("SCT", "ActiverSCTv4", "0")) = 0 Then
                                            NewPivot.ToSCTv3(gstrFileTo)
                                        Else
                                            NewPivot.ToSCTv4(gstrFileTo)
                                        End If
                                        ' A successful conversion is logged; the direct-debit
                                        ' branch below logs its own action code.
                                        GestionLog.InsertLog("Convertisseur", CodeActionLog.ConversionComplete, TypeElementLog.Module_, "", blnSucces:=True,
                                                             strObjetDATA:="Conversion du fichier '" + IO.Path.GetFileName(gstrFileFrom) + "'")
                                    ElseIf ftFileFromType = General.FormatDeFichierEnEntree.CFONB_160_Prelevements Then
                                        ' CFONB 160 direct debits are written as a SEPA
                                        ' direct-debit file.
                                        NewPivot.ToSDD(gstrFileTo)
                                        GestionLog.InsertLog("Convertisseur", CodeActionLog.ConversionCompleteSDD, TypeElementLog.Module_, "", blnSucces:=True,
                                                             strObjetDATA:="Conversion du fichier '" + IO.Path.GetFileName(gstrFileFrom) + "'")
                                    ElseIf blnConversionStandard Then
                                        ' Any existing output is deleted before ToTypeOrigine
                                        ' writes to the same path.
                                        If System.IO.File.Exists(gstrFileTo) Then
                                            System.IO.File.Delete(gstrFileTo)
                                        End If
                                        NewPivot.ToTypeOrigine(gstrFileTo)
                                    Else
                                        ' Reached when the pivot is filled but no branch above
                                        ' writes a file; only a report entry is added.
                                        NewPivot.AddEntreeRapportPivot("Aucune correction effectuée")
                                        'créer pas de conversion

                                    End If
                                End If
                            End If
                            ' The databases are closed only on this path, where the open above
                            ' succeeded. Exceptions thrown earlier in this block skip the close.
                            BaseDeDonnees.FermetureBasesDeDonnees()
                        Else
                            NewPivot.AddEntreeRapportPivot("Problème d'accès aux bases de données")
                        End If
                    End If
                Else
                    ' Types in this list are known formats that failed only the serial-number
                    ' check, so they get the licence message. Every other type is reported as
                    ' unsupported.
                    If ftFileFromType <> General.FormatDeFichierEnEntree.CFONB_160_Prelevements AndAlso
                        ftFileFromType <> General.FormatDeFichierEnEntree.Automatique AndAlso
                        ftFileFromType <> General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie AndAlso
                        ftFileFromType <> General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens AndAlso
                        ftFileFromType <> General.FormatDeFichierEnEntree.SEPA_SCTv3 AndAlso
                        ftFileFromType <> General.FormatDeFichierEnEntree.SEPA_SCTv4 AndAlso
                        ftFileFromType <> General.FormatDeFichierEnEntree.SEPA_SDD Then
                        GblnErreurDetectee = True
                        NewPivot.AddEntreeRapportPivot("Format de fichier non supporté")
                    Else
                        GblnErreurDetectee = True
                        ' The serial number shown in the message is the first NUM_SERIE value read
                        ' from the configuration file path.
                        NewPivot.AddEntreeRapportPivot("Conversion non autorisé pour le numéro de série : " & New BasicXmlReader(strFileConfiguration).GetFirstElementValue("NUM_SERIE", False))
                    End If
                End If

            End If

        Catch ex As Exception
            ' Every exception marks the run as failed, so the Finally sets the exit code to 1.
            GblnErreurDetectee = True
            ' Any message containing this phrase is reported bare. Other errors get "Erreur : "
            ' followed by the full exception text in debug mode, or just the message otherwise.
            If ex.Message.Contains("Traitement impossible") Then
                NewPivot.AddEntreeRapportPivot("Traitement impossible")
            Else
                NewPivot.AddEntreeRapportPivot("Erreur : " & If(gblnDebug, ex.ToString, ex.Message))
            End If

        Finally
            ' Runs on every exit from the Try, including each Exit Sub, so the exit code always
            ' reflects GblnErreurDetectee at that moment. The strings "1" and "0" are converted to
            ' the integer exit code.
            Environment.ExitCode = If(GblnErreurDetectee, "1", "0")
        End Try

        ' Only reached when the Try ends without an Exit Sub, whether it finished normally or an
        ' exception was caught.
        NewPivot.GenererRapport()

        Try
            ' The marker file next to the executable is removed after each such run, and any
            ' failure while deleting it is ignored.
            File.Delete(My.Application.Info.DirectoryPath & "\TFC.EVOL")
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites a fixed-width CFONB file in place so that each record ends with CR LF. SEPA,
    ''' CAMT.054 and runs with gblnIsFromSev2 set are left untouched. Only the first record width
    ''' plus two bytes are inspected. An LF-only file or a CR-only file is rewritten with CR LF; a
    ''' file with no breaks at all is cut into records of the width; a file already showing CR LF
    ''' there is left alone.
    ''' </summary>
    Public Sub DecoupageFichier(strFilePath As String, ft As General.FormatDeFichierEnEntree)
        Dim fileInput As String = strFilePath
        If ft <> General.FormatDeFichierEnEntree.SEPA_SCTv3 AndAlso ft <> General.FormatDeFichierEnEntree.SEPA_SCTv4 AndAlso ft <> General.FormatDeFichierEnEntree.SEPA_SDD AndAlso
            gblnIsFromSev2 = False AndAlso ft <> General.FormatDeFichierEnEntree.CAMT_54 Then
            ' The record width is 160 by default, 320 for CFONB 320 and 240 for CFONB 240; it is
            ' used both for the probe length and for cutting unbroken files.
            Dim lngTailleBlockLine As Integer = 160
            Select Case ft
                Case General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens
                    lngTailleBlockLine = 320
                Case General.FormatDeFichierEnEntree.CFONB_240_VMO
                    lngTailleBlockLine = 240
            End Select

            'Pas de Find pour les fichiers binaires donc lecture des premiers octets et test asdi de présence d'un CRLF au caractère supp a la fin de ligne Fixe
            Dim TestCRLF1(lngTailleBlockLine + 1) As Byte
            ' The probe buffer holds width plus two bytes, for example 162 for CFONB 160, so it
            ' can hold a line ending just past the first record. A shorter file leaves the rest of
            ' the buffer at zero.
            Using fichier As New FileStream(fileInput, FileMode.Open)
                fichier.Read(TestCRLF1, 0, lngTailleBlockLine + 2)
            End Using

            ' No CR LF but an LF in the probe means Unix line ends: every LF is turned into CR LF,
            ' and the whole file is rewritten using Encoding.Default.
            If InStr(Encoding.Default.GetString(TestCRLF1), Chr(13) & Chr(10)) = 0 AndAlso InStr(Encoding.Default.GetString(TestCRLF1), Chr(10)) <> 0 Then
                Dim ListeLigneRecup() As Byte
                Using fichier As New FileStream(fileInput, FileMode.Open)
                    ListeLigneRecup = ReadAllBytesFromStream2(fichier)
                End Using
                File.WriteAllText(fileInput, Replace(Encoding.Default.GetString(ListeLigneRecup), Chr(10), Chr(13) & Chr(10)), Encoding.Default)
                Exit Sub
            End If
            ' No CR LF but a CR in the probe means CR-only line ends, which get the same
            ' whole-file rewrite to CR LF.
            If InStr(Encoding.Default.GetString(TestCRLF1), Chr(13) & Chr(10)) = 0 AndAlso InStr(Encoding.Default.GetString(TestCRLF1), Chr(13)) <> 0 Then
                Dim ListeLigneRecup() As Byte
                Using fichier As New FileStream(fileInput, FileMode.Open)
                    ListeLigneRecup = ReadAllBytesFromStream2(fichier)
                End Using
                File.WriteAllText(fileInput, Replace(Encoding.Default.GetString(ListeLigneRecup), Chr(13), Chr(13) & Chr(10)), Encoding.Default)
                Exit Sub
            End If

            ' No break of any kind in the probe means the file is one unbroken stream of
            ' fixed-width records.
            If InStr(Encoding.Default.GetString(TestCRLF1), Chr(13) & Chr(10)) = 0 Then
                Dim ListeLigneRecup2() As Byte
                Dim lngNombreEnregistrements As Long
                Using fichier As New FileStream(fileInput, FileMode.Open)
                    ListeLigneRecup2 = ReadAllBytesFromStream2(fichier)
                End Using
                ' The record count rounds down, so trailing bytes that do not fill a record are
                ' not written back. For example, 330 bytes at width 160 give 2 records, and the
                ' last 10 bytes are dropped.
                lngNombreEnregistrements = Int(ListeLigneRecup2.Length / CDbl(lngTailleBlockLine))

                Dim ms As New MemoryStream(ListeLigneRecup2, False)
                ms.Seek(0, SeekOrigin.Begin)
                ' Opening for output truncates the file, which is why the whole content was first
                ' read into ListeLigneRecup2.
                FileOpen(1, fileInput, OpenMode.Output)

                ' Any character outside letters, digits, space, plus, slash, dot, hyphen,
                ' asterisk, parentheses, CR and LF becomes a space, so each record keeps its
                ' length. For example, "A&B" becomes "A B".
                Dim reg As New System.Text.RegularExpressions.Regex("[^A-Za-z0-9+ /\.\-\*\r\n\)\(]")
                For i As Integer = 0 To lngNombreEnregistrements - 1
                    Dim bufferRecup(lngTailleBlockLine - 1) As Byte
                    ms.Read(bufferRecup, 0, lngTailleBlockLine)
                    Dim stringVerif As String = reg.Replace(Encoding.Default.GetString(bufferRecup), " ")
                    ' PrintLine writes each cleaned record followed by CR LF, which gives the file
                    ' the line structure the other branches produce by replacement.
                    PrintLine(1, stringVerif)
                Next
                FileClose(1)
            End If
        End If

        Exit Sub
    End Sub
    ''' <summary>
    ''' Prints the usage text to the console of the process that started the executable; Main calls
    ''' it when there are no arguments or the listing switch is present.
    ''' </summary>
    Private Sub PrintArguments()
        ' -1 asks Windows to attach to the parent process's console, so the text appears in the
        ' command window that launched the program.
        AttachConsole(-1)
        Console.WriteLine("TurboFileConverter")
        Console.WriteLine("Fabrikam SA (c)")
        Console.WriteLine("")
        Console.WriteLine("Objectif de cet exécutable :")
        Console.WriteLine("   - Conversion de fichier de virement CFONB 160 en virement SEPA.")
        Console.WriteLine("   - Conversion de fichier d'avis de prélèvement CFONB 160 en prélèvement SEPA (Avec création des destinataires dans les bases de données de la Suite Entreprise V2 et gestion des mandats.")
        Console.WriteLine("   - Contrôle et correction BIC-IBAN sur les fichiers de prélèvement SEPA et virement SEPA.")
        Console.WriteLine("")
        Console.WriteLine("Cet exécutable doit être utilisé dans un répertoire valide d'installation du logiciel Suite Entreprise V2.")
        Console.WriteLine("")
        Console.WriteLine("Arguments (Non sensible à la casse):")
        Console.WriteLine("  - /fileFrom=" & ControlChars.Quote & "CHEMIN DU FICHIER" & ControlChars.Quote & " : OBLIGATOIRE - Indique le chemin du fichier à convertir ou à contrôler.")
        Console.WriteLine("  - /fileTo=" & ControlChars.Quote & "CHEMIN DU FICHIER" & ControlChars.Quote & " : Indique le chemin du fichier une fois convertit.")
        Console.WriteLine("  - /fileBak=" & ControlChars.Quote & "CHEMIN DU FICHIER" & ControlChars.Quote & " : Indique le chemin du fichier de backup.")
        Console.WriteLine("  - /fileErr=" & ControlChars.Quote & "CHEMIN DU FICHIER" & ControlChars.Quote & " : Indique le chemin du fichier d'opérations non converties.")
        Console.WriteLine("  - /ics=" & ControlChars.Quote & "ICS" & ControlChars.Quote & " : CONVERSION VERS SDD UNIQUEMENT - ICS a utiliser lors de la création de compte. Nécessite la présence de l'arguement /creationCompteAuto.")
        Console.WriteLine("  - /creationCompteAuto : CONVERSION VERS SDD UNIQUEMENT - Permet la création des comptes émetteur et des sociétés adaptés en automatique. Utilise la raison sociale de l'émetteur comme nom de la société et la banque et l'agence comme intitulé du compte.")
        Console.WriteLine("  - /rapportConversion=" & ControlChars.Quote & "CHEMIN DU FICHIER" & ControlChars.Quote & " : Indique où effectuer la copie du rapport technique de conversion/correction.")
        Console.WriteLine("  - /rapportFormate=" & ControlChars.Quote & "CHEMIN DU FICHIER" & ControlChars.Quote & " : Indique où effectuer la copie du rapport formaté de conversion (Indication de conversion opération par opération).")
        Console.WriteLine("  - /profil=" & ControlChars.Quote & "PROFIL" & ControlChars.Quote & " : Indique le profil à utiliser pour la conversion/correction. Utilisera le jeux de base de données de ce profil. Utilisera le profile " & ControlChars.Quote & "_DEFAULT_" & ControlChars.Quote & " en cas d'absence.")
        FreeConsole()
    End Sub
End Module
