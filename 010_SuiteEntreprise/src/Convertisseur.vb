' Drives the conversion and correction of payment files by launching an external converter
' executable through LancerProcessus, with command-line switches built here. The three conversion
' entry points (selected file, list of files, whole outbox grid) follow one pattern. Each archives
' and deletes the previous report and records a start time. It then reads every 03 record of flat
' files to make sure the named account and its SDD and GTAW emitter entries exist, launches the
' converter, shows a report and looks in MANDAT for mandates created since the start time. A
' |CHKED tag written into the Contenu_Fichier log table by MarquerCommeTeste and read by
' isDejaControle stops the outbox pass from converting the same content twice. The other members
' split oversized outbox files, read the text reports back, and classify flat files by the code at
' the start of their first record.
Imports SuiteEntreprise.General
Imports TurboDLL
Imports System.IO
Imports TurboDLL.GestionDesFichiersIni
Imports SuiteEntreprise.Transmission
Imports TurboDLL.ParapheurValideur
Imports TurboDLL.General
Imports SuiteEntreprise.DebitDirect
Imports TurboDLL.SQLHelper
Imports System.Data.SqlClient
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules.ListeModule.ModuleTransmission
Imports TurboDLL.AccesModules.ListeModule.ModuleReleve
Imports TurboDLL.AccesModules.ListeModule.ModuleParapheur

Module Convertisseur
#Region "Convertisseur DADVSE"

    ''' <summary>
    ''' Converts the selected remittance file with the /convertip switch and shows a wait window
    ''' named after the file. Unlike ConvertirFichierSelectionne, it does not scan the file's
    ''' records, shows no report and has no Try block, so an exception from any call here reaches
    ''' the caller.
    ''' </summary>
    Public Sub ConvertirFichierSelectionneEnIP()
        Dim strPathFichier As String
        Dim clsObjParapheurValideurFichierSelectionne As ClassParapheurValideur
        Dim ParametresForApplication As String
        Dim frmAttenteUtilisateurDADVSE As FormAttenteUtilisateurExe
        Dim strFileNameConv As String

        strPathFichier = Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True)
        ' The parsed state returned here is not consulted later in this method; only the path is
        ' used.
        clsObjParapheurValideurFichierSelectionne = ContenuFichier.GetAvailableObjParapheurValideur(strPathFichier)
        ' The wait window is created before the title is set, and the title is then replaced by
        ' the conversion message.
        frmAttenteUtilisateurDADVSE = New FormAttenteUtilisateurExe("Conversion", "TFC.INST")
        strFileNameConv = Path.GetFileName(strPathFichier)
        ' Names longer than 23 characters are cut to their first 20 plus '..', so a 30-character
        ' name is shown as 22 characters, while a 23-character name is shown whole.
        If Path.GetFileName(strPathFichier).Length > 23 Then
            strFileNameConv = Path.GetFileName(strPathFichier).Substring(0, 20) + ".."
        End If
        frmAttenteUtilisateurDADVSE.lblTitre.Text = "Conversion de '" & strFileNameConv & "' en instantané en cours"
        frmAttenteUtilisateurDADVSE.Show()
        ' DoEvents lets the freshly shown wait window paint before the converter is launched from
        ' this UI thread.
        Application.DoEvents()

        'Appel du convertisseur de fichier
        ParametresForApplication = "/convertip=""" & strPathFichier & """ " & "/profil=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours
        ' The converter executable is looked for next to this application's executable. /convertip
        ' carries the quoted file path and /profil the current profile name.
        LancerProcessus(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "TurboFileConverter.exe", gfrmMainForm, ParametresForApplication)
        frmAttenteUtilisateurDADVSE.Close()
        ' The grid is reloaded only when the outbox node is the current one; other views are left
        ' as they are.
        If gstrNoeudSelectionne = TRANS_BOITE_DENVOI Then
            DatagridRemplirRafraichirDatagrid()
        End If
    End Sub

    ''' <summary>
    ''' Convertit le fichier selectionné
    ''' </summary>
    Public Sub ConvertirFichierSelectionne(Optional blnIsCorrectionBICIBAN As Boolean = False)
        ' Flow: clear the previous report and pick the file from the statement or transmission
        ' view. Ask for confirmation on signed or validated content. For SDD files, walk every 03
        ' record to check the account and its SDD and GTAW emitter entries. Then launch the
        ' converter and show the report chosen by blnIsCorrectionBICIBAN. An exception escaping
        ' the inner block is caught by the outer Try and ends the procedure without a message.
        Dim strPathFichier As String
        Dim clsObjParapheurValideurFichierSelectionne As ClassParapheurValideur
        Dim ParametresForApplication As String
        Dim frmAttenteUtilisateurDADVSE As FormAttenteUtilisateurExe

        Try
            Try
                ' archiverRapport is called before the old report is deleted. A failure in it is
                ' ignored so that the conversion still proceeds.
                TurboDLL.General.archiverRapport()

            Catch
            End Try
            Try
                ' The flag selects RapportDeCorrection.txt or RapportDeConversion.txt under the
                ' log folder. File.Delete does nothing when the file is absent, and any other
                ' failure is swallowed by the empty Catch.
                System.IO.File.Delete(My.Application.Info.DirectoryPath & If(blnIsCorrectionBICIBAN, "\log\RapportDeCorrection.txt", "\log\RapportDeConversion.txt"))
            Catch
            End Try

            ' The start time is taken before any prompt or converter run, so anything created
            ' during this run is dated after it.
            gdtDebutConversion = Now

            ' In the statement-information view the file comes from the statements list; in every
            ' other view it comes from the transmission selection.
            If gstrNoeudSelectionne = REL_INFORMATIONS_COMPLEMENTAIRES Then
                strPathFichier = ReleveRecupererFichierSelectionne(True)
            Else
                strPathFichier = Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True)
            End If

            ' The extension is upper-cased, so .err and .ERR are both refused, and the method
            ' returns before any window is created.
            If System.IO.Path.GetExtension(strPathFichier).ToUpper = ".ERR" Then Exit Sub

            ' From here on the wait window is open, so every exit path has to close it; the
            ' confirmation refusal and the end of the inner Try both do.
            frmAttenteUtilisateurDADVSE = New FormAttenteUtilisateurExe("Conversion", "TFC.EVOL")

            frmAttenteUtilisateurDADVSE.Show()
            Try
                frmAttenteUtilisateurDADVSE.lblTitre.Text = "Contrôle de '" & Path.GetFileName(strPathFichier) & "' en cours ..."
                ' The parsed state decides both whether a confirmation is asked and, through its
                ' CodeOperation, whether the SDD record scan runs.
                clsObjParapheurValideurFichierSelectionne = ContenuFichier.GetAvailableObjParapheurValideur(strPathFichier)
                ' Signed content, validated content, or content with no validation state at all
                ' asks for confirmation first. Any answer other than Yes closes the wait window
                ' and returns before the converter is launched.
                If clsObjParapheurValideurFichierSelectionne.FluxSigne OrElse _
                   clsObjParapheurValideurFichierSelectionne.FluxValide = EtatValidationFlux.FluxValide OrElse _
                   clsObjParapheurValideurFichierSelectionne.FluxValide = EtatValidationFlux.AucunEtat Then

                    Dim intRep As Integer
                    intRep = Alerte1.AlerteAfficherMessage(696704) ' ConvertirSignature
                    If intRep = MsgBoxResult.Yes Then
                        ' c'est parti
                    Else
                        frmAttenteUtilisateurDADVSE.Close()
                        Exit Sub
                    End If

                End If

                'Mise à jour des données avant la conversion
                If clsObjParapheurValideurFichierSelectionne.Contenu_Fichier.CodeOperation = TypeFichier.SDD Then
                    Dim strLigneLue As String
                    Dim strCodeRejet As String
                    Dim strDosCode As String
                    Dim strDosInfos As String
                    ' Only SDD files are read line by line. Each record starting with 03 names an
                    ' account. Unless its code marks it as a transfer, that account must be known
                    ' and must have SDD and GTAW emitter entries. Otherwise the user is asked to
                    ' create or complete them before conversion.
                    Using fichier As New StreamReader(strPathFichier)
                        While Not fichier.EndOfStream
                            strLigneLue = fichier.ReadLine

                            If strLigneLue.StartsWith("03") Then

                                'récupération du rib complet
                                strDosInfos = Mid(strLigneLue, 150, 5) & Mid(strLigneLue, 87, 5) & Mid(strLigneLue, 92, 11)
                                ' Mid is 1-based, so the three pieces are characters 150 to 154,
                                ' 87 to 91 and 92 to 102, 21 characters in all.
                                ' GeneralControlerRib is run on them with 00 appended, and its
                                ' result is added to give the account key used by every lookup
                                ' below.
                                strDosInfos &= GeneralControlerRib(strDosInfos & "00")

                                ' Characters 13 to 18, trimmed. They go to the account form either
                                ' raw or through NumeroNationalEmetteurToICS.
                                strCodeRejet = Trim(Mid(strLigneLue, 13, 6))

                                'récupération du dos code à partir du rib
                                strDosCode = GetDosCodeFromRIBMemoire(strDosInfos)
                                'si pas trouvé alors essayer de rechercher le dos_code à partir de l'iban
                                If strDosCode Is Nothing Then
                                    Dim strIBAN As String
                                    ' When the lookup by account key finds nothing, an IBAN is
                                    ' assembled: FR, then what GeneralControlerIban returns for
                                    ' FR00 followed by the key, then the key itself. The lookup is
                                    ' retried with this IBAN.
                                    strIBAN = "FR" & GeneralControlerIban("FR00" & strDosInfos) & strDosInfos
                                    strDosCode = GetDosCodeFromRibIbanMemoire(strIBAN, "")
                                End If

                                Dim strApplCode As String = ""
                                ' Substring is 0-based, so Substring(2, 2) reads characters 3 and
                                ' 4, the record's operation code. Codes in the first list count as
                                ' transfers and skip every check below. 08, 85 and 86 get SDD|4.
                                ' Any other code leaves strApplCode empty, which differs from SCT
                                ' and so still goes through the checks.
                                Select Case strLigneLue.Substring(2, 2)

                                    Case "02", "27", "28", "73", "76", "77", "78"

                                        strApplCode = "SCT"

                                    Case "08", "85", "86"

                                        strApplCode = "SDD|4"

                                End Select

                                ' Unknown account on a non-transfer record: Yes opens the account
                                ' form preset with the key. If that form does not close with OK,
                                ' or the answer is neither Yes nor No, an exception is thrown. The
                                ' inner Catch then clears the path, so neither the converter nor
                                ' the report runs. No moves on to the next record.
                                If strDosCode Is Nothing AndAlso strApplCode <> "SCT" Then
                                    ' Message 7307 receives the account key so the user can see
                                    ' which account was not found.
                                    Select Case Alerte1.AlerteAfficherMessage(7307, strDosInfos)
                                        Case DialogResult.Yes
                                            Dim blnCreationOkay As Boolean
                                            Dim clsFormCompte1 As FormCompte

                                            blnCreationOkay = False
                                            'ouverture du formulaire des comptes afin de sélectionner un autre dos code
                                            clsFormCompte1 = New FormCompte(blnCreationOkay, strDosInfos, True, strApplCode, NumeroNationalEmetteurToICS(strCodeRejet), strCodeRejet, True)
                                            Try
                                                clsFormCompte1.ShowDialog()
                                                If clsFormCompte1.DialogResult <> System.Windows.Forms.DialogResult.OK Then Throw New Exception()
                                            Finally
                                                If Not clsFormCompte1 Is Nothing Then clsFormCompte1.Dispose()
                                            End Try
                                        Case DialogResult.No
                                        Case Else
                                            Throw New Exception()
                                    End Select

                                ElseIf strApplCode <> "SCT" Then
                                    ' For a known account, the SE_SOC_NO_EMETTEUR row keyed by
                                    ' DOS_CODE and SDD is read again on every pass. The loop ends
                                    ' only once the row exists with a non-empty DOS_EMETTEUR, the
                                    ' user answers No, or an exception leaves it.
                                    Dim blnGestionEmetteurOk As Boolean = True
                                    Do
                                        blnGestionEmetteurOk = True
                                        Dim drwSDD As DataRowView = RecupererDonneesDataRowMemoire(New Object() {CInt(strDosCode), "SDD"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                                        Dim blnCreationOkay As Boolean = False
                                        If drwSDD Is Nothing Then
                                            blnGestionEmetteurOk = False
                                            ' Inside this branch strApplCode is never SCT, so
                                            ' message 7308 is the one shown; its argument is the
                                            ' account's DOS_INTITULE.
                                            Select Case Alerte1.AlerteAfficherMessage(If(strApplCode <> "SCT", 7308, 73080), RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                Case DialogResult.Yes
                                                    ' gintIdElementSelectionne and
                                                    ' gintSocieteSelectionne are switched to this
                                                    ' account and its SOC_CODE only while the dialog is
                                                    ' open. They are restored afterwards, leaving the
                                                    ' caller's selection as it was.
                                                    Dim intOldID As Integer = gintIdElementSelectionne
                                                    Dim intOldSocId As Integer = gintSocieteSelectionne
                                                    gintIdElementSelectionne = CInt(strDosCode)
                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))

                                                    blnCreationOkay = True
                                                    ' The form gets the record's application code and
                                                    ' the ICS derived from characters 13 to 18, with the
                                                    ' account key left out because the account already
                                                    ' exists.
                                                    Dim FormCompte1 As New FormCompte(blnCreationOkay, , False, strApplCode, NumeroNationalEmetteurToICS(strCodeRejet), , True)
                                                    Try
                                                        FormCompte1.ShowDialog()
                                                    Finally
                                                        If Not FormCompte1 Is Nothing Then FormCompte1.Dispose()
                                                    End Try

                                                    gintIdElementSelectionne = intOldID
                                                    gintSocieteSelectionne = intOldSocId

                                                ' No accepts the account as it stands and ends the
                                                ' loop. Any other result throws and abandons this
                                                ' conversion through the inner Catch.
                                                Case DialogResult.No
                                                    blnGestionEmetteurOk = True
                                                Case Else
                                                    Throw New Exception()
                                            End Select
                                        ElseIf IsEmpty(drwSDD.Item("DOS_EMETTEUR"), True) Then
                                            ' The row exists but DOS_EMETTEUR is empty. The same
                                            ' dialog cycle runs with message 7309, and after a Yes
                                            ' the row is read again on the next pass.
                                            blnGestionEmetteurOk = False
                                            Select Case Alerte1.AlerteAfficherMessage(7309, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                Case DialogResult.Yes
                                                    Dim intOldID As Integer = gintIdElementSelectionne
                                                    Dim intOldSocId As Integer = gintSocieteSelectionne

                                                    gintIdElementSelectionne = CInt(strDosCode)
                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                    blnCreationOkay = True
                                                    Dim FormCompte1 As New FormCompte(blnCreationOkay, , False, strApplCode, NumeroNationalEmetteurToICS(strCodeRejet), , True)
                                                    Try
                                                        FormCompte1.ShowDialog()
                                                    Finally
                                                        If Not FormCompte1 Is Nothing Then FormCompte1.Dispose()
                                                    End Try

                                                    gintIdElementSelectionne = intOldID
                                                    gintSocieteSelectionne = intOldSocId

                                                Case DialogResult.No
                                                    blnGestionEmetteurOk = True
                                                Case Else
                                                    Throw New Exception()
                                            End Select
                                        End If
                                    Loop Until blnGestionEmetteurOk

                                    ' Second loop, same shape, checking the GTAW entry of the same
                                    ' account. Its form is opened with the GTAW application code
                                    ' and the raw characters 13 to 18 instead of their ICS
                                    ' conversion.
                                    Do
                                        blnGestionEmetteurOk = True
                                        Dim drwSDD As DataRowView = RecupererDonneesDataRowMemoire(New Object() {CInt(strDosCode), "GTAW"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                                        Dim blnCreationOkay As Boolean = False
                                        If drwSDD Is Nothing Then
                                            blnGestionEmetteurOk = False
                                            ' Message 73081 is shown when the GTAW row is missing
                                            ' and 73090 when its emitter is empty, each with the
                                            ' account's DOS_INTITULE.
                                            Select Case Alerte1.AlerteAfficherMessage(73081, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                Case DialogResult.Yes
                                                    Dim intOldId As Integer = gintIdElementSelectionne
                                                    Dim intOldSoc As Integer = gintSocieteSelectionne
                                                    gintIdElementSelectionne = CInt(strDosCode)
                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))

                                                    blnCreationOkay = True
                                                    Dim FormCompte1 As New FormCompte(blnCreationOkay, , False, "GTAW", , strCodeRejet, True)
                                                    Try
                                                        FormCompte1.ShowDialog()
                                                    Finally
                                                        If Not FormCompte1 Is Nothing Then FormCompte1.Dispose()
                                                    End Try

                                                    gintIdElementSelectionne = intOldId
                                                    gintSocieteSelectionne = intOldSoc
                                                Case DialogResult.No
                                                    blnGestionEmetteurOk = True
                                                Case Else
                                                    Throw New Exception()
                                            End Select
                                        ElseIf IsEmpty(drwSDD.Item("DOS_EMETTEUR"), True) Then
                                            blnGestionEmetteurOk = False
                                            Select Case Alerte1.AlerteAfficherMessage(73090, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                Case DialogResult.Yes
                                                    Dim intOldId As Integer = gintIdElementSelectionne
                                                    Dim intOldSoc As Integer = gintSocieteSelectionne
                                                    gintIdElementSelectionne = CInt(strDosCode)
                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))

                                                    blnCreationOkay = True
                                                    Dim CompteForm As New FormCompte(blnCreationOkay, , False, "GTAW", , strCodeRejet, True)
                                                    Try
                                                        CompteForm.ShowDialog()
                                                    Finally
                                                        If Not CompteForm Is Nothing Then CompteForm.Dispose()
                                                    End Try

                                                    gintIdElementSelectionne = intOldId
                                                    gintSocieteSelectionne = intOldSoc
                                                Case DialogResult.No
                                                    blnGestionEmetteurOk = True
                                                Case Else
                                                    Throw New Exception()
                                            End Select

                                        End If

                                    Loop Until blnGestionEmetteurOk

                                End If
                            End If
                        End While
                    End Using
                End If

                ' Direct-debit refunds and national or international transfers are labelled as a
                ' correction, every other type as a conversion; only the window title differs.
                frmAttenteUtilisateurDADVSE.lblTitre.Text = If(clsObjParapheurValideurFichierSelectionne.Contenu_Fichier.CodeOperation = TypeFichier.DomiciliationRemboursement OrElse clsObjParapheurValideurFichierSelectionne.Contenu_Fichier.CodeOperation = TypeFichier.VirementNational OrElse clsObjParapheurValideurFichierSelectionne.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternational, "Correction", "Conversion") & " de '" & Path.GetFileName(strPathFichier) & "' en cours ..."
                Application.DoEvents()

                'Appel du convertisseur de fichier
                ParametresForApplication = "/fileFrom=""" & strPathFichier & """ " & "/profil=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """ /FromSev2" & If(CBool(New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini").LireINI("GENERAL", "PasRenommageCamt54Origine", False)), " /NoRenameCamt54", "")

                ' Switches are /fileFrom with the quoted path, /profil with the quoted profile
                ' name, and /FromSev2 in every case. /NoRenameCamt54 is added only when
                ' PasRenommageCamt54Origine in the GENERAL section of bpeuro.ini converts to True;
                ' its default False leaves it out.
                LancerProcessus(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "TurboFileConverter.exe", gfrmMainForm, ParametresForApplication)
            Catch
                ' Clearing the path signals failure. The report checks below skip an empty path,
                ' so a cancelled prompt or any exception in the block above shows no report.
                strPathFichier = ""
            End Try
            ' Reached after success and after a caught exception alike, so the wait window opened
            ' above is closed on both paths.
            frmAttenteUtilisateurDADVSE.Close()

            Dim strPathINI As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"

            Dim oGestionFichierIniBP As New GestionFichierIni(strPathINI)

            If blnIsCorrectionBICIBAN = True Then
                ' Correction runs show the text report through AfficherRapport, titled Rapport de
                ' correction, when AfficherRapportCorrection (default True) allows it and the path
                ' was not cleared.
                If oGestionFichierIniBP.LireINI("GENERAL", "AfficherRapportCorrection", "True") AndAlso Not TurboDLL.General.IsEmpty(strPathFichier) Then
                    AfficherRapport(strPathFichier, "Rapport de correction")
                End If
            Else
                ' Conversion runs show FormRapportMigration for the converted file instead, under
                ' the AfficherRapportConversion key.
                If oGestionFichierIniBP.LireINI("GENERAL", "AfficherRapportConversion", "True") AndAlso Not TurboDLL.General.IsEmpty(strPathFichier) Then
                    Using frmRapportMigration As New FormRapportMigration(strPathFichier)
                        frmRapportMigration.ShowDialog()
                    End Using
                End If

            End If


            Dim oFichierIniBP As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(gstrPathBPEuroIni)
            ' DateFinMigration bounds the period in which the mandate check below runs. CDate
            ' parses the stored text, so the key must hold a date CDate can read.
            Dim strDateFinBandeau As String = oFichierIniBP.LireINI("GENERAL", "DateFinMigration", "01/02/2017")

            ' The check runs only while the current time is before that date. The query returns a
            ' row when at least one MANDAT has a DATE_CREATION later than the conversion start
            ' time, and only then is the user asked.
            If Now < CDate(strDateFinBandeau) AndAlso RecupererDonneesDataRow("SELECT TOP 1 ID_MANDAT FROM MANDAT WHERE DATE_CREATION > " & FormaterDate(DebitDirect.gdtDebutConversion, True), ModuleSEPADebitDirect.BDD) IsNot Nothing Then

                'si il y a un nouveau mandat créé alors on avertit l'utilisateur qu'il doit aller le créer dans SEPASignature
                If Alerte1.AlerteAfficherMessage(696701) = MsgBoxResult.Yes Then
                    ' A Yes to message 696701 opens EditionMandatCree with False.
                    DebitDirect.EditionMandatCree(False)
                End If

            End If
            ' Either of the two views this method can take its file from is reloaded if it is the
            ' current one.
            If gstrNoeudSelectionne = TRANS_BOITE_DENVOI OrElse gstrNoeudSelectionne = REL_INFORMATIONS_COMPLEMENTAIRES Then
                DatagridRemplirRafraichirDatagrid()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Public Sub ConvertirInstantane()
    End Sub

    ''' <summary>
    ''' Convertir les fichiers possibles selectionnés
    ''' </summary>
    ''' <param name="listOfString">Liste de fichiers a convertir</param>
    Public Sub ConvertirFichiers(ByVal listOfString As List(Of String), Optional ByVal AfficherMessageSiAucunFichier As Boolean = False)

        ' Converts each listed file that is a 160 or 320 transfer with the SCT converter licence,
        ' or an SDD file with the SDD licence; other types are passed over silently. Unlike
        ' ConvertirFichierSelectionne, a cancelled account prompt here skips only the current
        ' file. An exception still ends the whole batch.
        Try
            TurboDLL.General.archiverRapport()

        Catch
        End Try

        Try
            ' Only the conversion report is removed here; this method never deletes
            ' RapportDeCorrection.txt.
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt")
        Catch
        End Try

        Try
            ' An empty list returns before any window is shown. Message 89681 appears only when
            ' the caller asks for it.
            If listOfString.Count = 0 Then
                If AfficherMessageSiAucunFichier = True Then
                    Alerte1.AlerteAfficherMessage(89681)
                End If
                Exit Sub
            End If

            Dim strPathFichier As String
            Dim ParametresForApplication As String
            Dim frmAttenteUtilisateurDADVSE As FormAttenteUtilisateurExe
            ' Keeps the first converted path, which is what FormRapportMigration receives after
            ' the batch.
            Dim strFichierConvertis As String = ""

            'Determine les types de fichiers et convertit le fichier si nécessaire
            Dim oClsContenuFichier As CLSContenuFichier

            ' One wait window serves the whole batch, and its title is rewritten for each file.
            frmAttenteUtilisateurDADVSE = New FormAttenteUtilisateurExe("Conversion en cours ...", "TFC.EVOL")
            frmAttenteUtilisateurDADVSE.Show()

            Try
                ' Set once for the whole batch, so the mandate check at the end covers every file
                ' converted in this call.
                gdtDebutConversion = Now
                For Each s As String In listOfString
                    strPathFichier = s
                    ' .ERR files are skipped without being opened or parsed.
                    If System.IO.Path.GetExtension(strPathFichier).ToUpper = ".ERR" Then Continue For
                    oClsContenuFichier = New CLSContenuFichier(strPathFichier, False, True, False)

                    ' The licence test goes with the type: 160 and 320 transfers need
                    ' ConvertisseurSCT, SDD needs ConvertisseurSDD. Every other combination skips
                    ' the file without any prompt.
                    If ((oClsContenuFichier.CodeOperation = TypeFichier.Virement160 OrElse oClsContenuFichier.CodeOperation = TypeFichier.Virement320) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT) OrElse _
                     (oClsContenuFichier.CodeOperation = TypeFichier.SDD AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD) _
                     Then
                        ' Reset to True for each file. A cancelled prompt below clears it and the
                        ' file is not handed to the converter. The remaining records of that file
                        ' are still read, so further prompts can follow.
                        Dim blnConvertirPrelevement As Boolean = True
                        Application.DoEvents()
                        frmAttenteUtilisateurDADVSE.lblTitre.Text = "Contrôle de '" & Path.GetFileName(strPathFichier) & "' en cours ..."
                        ' The reader is opened outside the Try and disposed in its Finally, so it
                        ' is released even when a prompt throws.
                        Dim stream As StreamReader = New StreamReader(strPathFichier)
                        Try
                            While Not stream.EndOfStream

                                Dim strLigneLue As String = stream.ReadLine
                                If strLigneLue.StartsWith("03") Then

                                    Dim strDosInfos As String
                                    Dim strDosCode As String
                                    Dim strCodeRejet As String
                                    Dim strIBAN As String


                                    'récupération du rib complet

                                    strDosInfos = Mid(strLigneLue, 150, 5) & Mid(strLigneLue, 87, 5) & Mid(strLigneLue, 92, 11)
                                    ' Same 21-character account key as in
                                    ' ConvertirFichierSelectionne: characters 150 to 154, 87 to 91
                                    ' and 92 to 102, plus GeneralControlerRib's result.
                                    strDosInfos &= GeneralControlerRib(strDosInfos & "00")

                                    strCodeRejet = Trim(Mid(strLigneLue, 13, 6))

                                    Dim strApplCode As String = ""
                                    ' Same code mapping as in ConvertirFichierSelectionne, with PI
                                    ' also treated as a transfer; PI is the code
                                    ' IsCFONB_320_Virement_Europeens accepts.
                                    Select Case strLigneLue.Substring(2, 2)

                                        Case "02", "27", "28", "73", "76", "77", "78"

                                            strApplCode = "SCT"

                                        Case "PI"

                                            strApplCode = "SCT"

                                        Case "08", "85", "86"

                                            strApplCode = "SDD|4"

                                    End Select

                                    'récupération du dos code à partir du rib
                                    strDosCode = GetDosCodeFromRIBMemoire(strDosInfos)
                                    'si pas trouvé alors essayer de rechercher le dos_code à partir de l'iban
                                    If strDosCode Is Nothing Then
                                        ' IBAN fallback built as FR, the GeneralControlerIban
                                        ' result for FR00 plus the key, then the key.
                                        strIBAN = "FR" & GeneralControlerIban("FR00" & strDosInfos) & strDosInfos
                                        strDosCode = GetDosCodeFromRibIbanMemoire(strIBAN, "")
                                    End If

                                    ' Traitement des dos_code vides
                                    If strDosCode Is Nothing AndAlso strApplCode <> "SCT" Then

                                        ' Unknown account: Yes opens the account form, and
                                        ' anything but OK there clears blnConvertirPrelevement. No
                                        ' keeps the file, and any other answer clears it. No
                                        ' exception is thrown in this case.
                                        Select Case Alerte1.AlerteAfficherMessage(7307, strDosInfos)
                                            Case DialogResult.Yes
                                                Dim blnCreationOkay As Boolean
                                                Dim CompteForm As FormCompte
                                                blnCreationOkay = False
                                                'ouverture du formulaire des comptes afin de sélectionner un autre dos code
                                                CompteForm = New FormCompte(blnCreationOkay, strDosInfos, True, strApplCode, NumeroNationalEmetteurToICS(strCodeRejet), , True)
                                                Try
                                                    CompteForm.ShowDialog()
                                                    If CompteForm.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                                                        blnConvertirPrelevement = False
                                                    End If
                                                Finally
                                                    If Not CompteForm Is Nothing Then CompteForm.Dispose()
                                                End Try
                                            Case DialogResult.No
                                            Case Else
                                                blnConvertirPrelevement = False
                                        End Select

                                    ElseIf strApplCode <> "SCT" Then
                                        Dim blnGestionEmetteurOk As Boolean = True
                                        Do
                                            blnGestionEmetteurOk = True
                                            ' SDD emitter loop. No ends it, and any other answer
                                            ' also ends it while clearing blnConvertirPrelevement.
                                            ' After a Yes and the form, the row is read again to
                                            ' see whether the entry now exists.
                                            Dim drwSDD As DataRowView = RecupererDonneesDataRowMemoire(New Object() {CInt(strDosCode), "SDD"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                                            Dim blnCreationOkay As Boolean = False
                                            If drwSDD Is Nothing Then
                                                blnGestionEmetteurOk = False
                                                ' As in the single-file method, strApplCode cannot
                                                ' be SCT in this branch, so message 7308 is used.
                                                Select Case Alerte1.AlerteAfficherMessage(If(strApplCode <> "SCT", 7308, 73080), RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                    Case DialogResult.Yes
                                                        Dim intOldID As Integer = gintIdElementSelectionne
                                                        Dim intOldSocId As Integer = gintSocieteSelectionne
                                                        ' Here the company global is switched before the
                                                        ' element global; both are restored to their earlier
                                                        ' values after the dialog.
                                                        gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))

                                                        gintIdElementSelectionne = CInt(strDosCode)
                                                        blnCreationOkay = True

                                                        Dim FormCompte1 As New FormCompte(blnCreationOkay, , False, strApplCode, NumeroNationalEmetteurToICS(strCodeRejet), , True)

                                                        Try
                                                            FormCompte1.ShowDialog()
                                                        Finally
                                                            If Not FormCompte1 Is Nothing Then FormCompte1.Dispose()
                                                        End Try

                                                        gintIdElementSelectionne = intOldID
                                                        gintSocieteSelectionne = intOldSocId

                                                    Case DialogResult.No
                                                        blnGestionEmetteurOk = True
                                                    Case Else
                                                        blnGestionEmetteurOk = True
                                                        blnConvertirPrelevement = False
                                                End Select
                                            ElseIf strApplCode <> "SCT" AndAlso IsEmpty(drwSDD.Item("DOS_EMETTEUR"), True) Then
                                                blnGestionEmetteurOk = False
                                                Select Case Alerte1.AlerteAfficherMessage(7309, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                    Case DialogResult.Yes
                                                        Dim intOldID As Integer = gintIdElementSelectionne
                                                        Dim intOldSocId As Integer = gintSocieteSelectionne
                                                        gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                        gintIdElementSelectionne = CInt(strDosCode)
                                                        blnCreationOkay = True
                                                        Dim FormCompte1 As New FormCompte(blnCreationOkay, , False, strApplCode, NumeroNationalEmetteurToICS(strCodeRejet), , True)
                                                        Try
                                                            FormCompte1.ShowDialog()
                                                        Finally

                                                            If Not FormCompte1 Is Nothing Then FormCompte1.Dispose()
                                                        End Try
                                                        gintIdElementSelectionne = intOldID
                                                        gintSocieteSelectionne = intOldSocId
                                                    Case DialogResult.No
                                                        blnGestionEmetteurOk = True
                                                    Case Else
                                                        blnGestionEmetteurOk = True
                                                        blnConvertirPrelevement = False
                                                End Select

                                            End If

                                        Loop Until blnGestionEmetteurOk

                                        ' GTAW emitter loop. Unlike the SDD loop, an answer other
                                        ' than Yes or No throws. The Catch around the batch turns
                                        ' that into the end of the whole batch, so later files in
                                        ' the list are not examined.
                                        Do
                                            blnGestionEmetteurOk = True
                                            Dim drwSDD As DataRowView = RecupererDonneesDataRowMemoire(New Object() {CInt(strDosCode), "GTAW"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                                            Dim blnCreationOkay As Boolean = False
                                            If drwSDD Is Nothing Then
                                                blnGestionEmetteurOk = False
                                                Select Case Alerte1.AlerteAfficherMessage(73081, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                    Case DialogResult.Yes
                                                        Dim intIDOld As Integer = gintIdElementSelectionne
                                                        Dim intSocIDOld As Integer = gintSocieteSelectionne
                                                        gintIdElementSelectionne = CInt(strDosCode)
                                                        gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                        blnCreationOkay = True
                                                        ' GTAW forms receive the raw characters 13 to 18
                                                        ' rather than their ICS conversion.
                                                        Dim CompteForm As New FormCompte(blnCreationOkay, , False, "GTAW", , strCodeRejet, True)
                                                        Try
                                                            CompteForm.ShowDialog()
                                                        Finally
                                                            If Not CompteForm Is Nothing Then CompteForm.Dispose()
                                                        End Try

                                                        gintIdElementSelectionne = intIDOld
                                                        gintSocieteSelectionne = intSocIDOld
                                                    Case DialogResult.No
                                                        blnGestionEmetteurOk = True
                                                    Case Else
                                                        Throw New Exception()
                                                End Select
                                            ElseIf IsEmpty(drwSDD.Item("DOS_EMETTEUR"), True) Then
                                                blnGestionEmetteurOk = False
                                                Select Case Alerte1.AlerteAfficherMessage(73090, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                    Case DialogResult.Yes
                                                        Dim intIDOld As Integer = gintIdElementSelectionne
                                                        Dim intSocIDOld As Integer = gintSocieteSelectionne
                                                        gintIdElementSelectionne = CInt(strDosCode)
                                                        gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(strDosCode)}, New String() {"DOS_CODE"}))
                                                        blnCreationOkay = True
                                                        Dim CompteForm As New FormCompte(blnCreationOkay, , False, "GTAW", , strCodeRejet, True)
                                                        Try
                                                            CompteForm.ShowDialog()

                                                        Finally
                                                            If Not CompteForm Is Nothing Then CompteForm.Dispose()
                                                        End Try

                                                        gintIdElementSelectionne = intIDOld
                                                        gintSocieteSelectionne = intSocIDOld
                                                    Case DialogResult.No
                                                        blnGestionEmetteurOk = True
                                                    Case Else
                                                        Throw New Exception()
                                                End Select

                                            End If

                                        Loop Until blnGestionEmetteurOk
                                    End If ' fin de if vide
                                End If

                            End While

                        Finally
                            If Not stream Is Nothing Then stream.Dispose()
                        End Try
                        ' Only files that came through every prompt reach the converter; the first
                        ' such path becomes the report's file.
                        If blnConvertirPrelevement Then
                            'si le nom du fichier n'est pas encore saisi
                            If strFichierConvertis.Trim = "" Then
                                strFichierConvertis = strPathFichier
                            End If

                            ' The title switches from control to conversion for this file before
                            ' the converter is launched.
                            frmAttenteUtilisateurDADVSE.lblTitre.Text = "Conversion de '" & Path.GetFileName(strPathFichier) & "' en cours ..."

                            Application.DoEvents()

                            'Appel du convertisseur de fichier
                            ParametresForApplication = "/fileFrom=""" & strPathFichier & """ " & "/profil=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """ /FromSev2"
                            ' Same switches as the single-file case except /NoRenameCamt54, which
                            ' this method never adds.
                            LancerProcessus(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "TurboFileConverter.exe", gfrmMainForm, ParametresForApplication)
                            ' This method only ever sets the flag to True and reads it after the
                            ' loop to decide whether to show the report.
                            gblnConversionEffectuee = True
                        End If
                    End If
                Next s
            Catch ex As Exception
            End Try
            ' Closed after the loop whether it finished or was cut short by the Catch.
            frmAttenteUtilisateurDADVSE.Close()
            If gblnConversionEffectuee Then
                Dim strPathINI As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"
                Dim oGestionFichierIniBP As New GestionFichierIni(strPathINI)

                ' Either report key allowing it is enough to show FormRapportMigration with the
                ' first converted file.
                If oGestionFichierIniBP.LireINI("GENERAL", "AfficherRapportConversion", "True") OrElse oGestionFichierIniBP.LireINI("GENERAL", "AfficherRapportCorrection", "True") Then
                    Using frmRapportMigration As New FormRapportMigration(strFichierConvertis)
                        frmRapportMigration.ShowDialog()
                    End Using
                End If

            End If


            Dim oFichierIniBP As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(gstrPathBPEuroIni)
            Dim strDateFinBandeau As String = oFichierIniBP.LireINI("GENERAL", "DateFinMigration", "01/02/2017")

            ' Same mandate check as after a single conversion, bounded by the batch start time.
            If Now < CDate(strDateFinBandeau) AndAlso RecupererDonneesDataRow("SELECT TOP 1 ID_MANDAT FROM MANDAT WHERE DATE_CREATION > " & FormaterDate(DebitDirect.gdtDebutConversion, True), ModuleSEPADebitDirect.BDD) IsNot Nothing Then

                'si il y a un nouveau mandat créé alors on avertit l'utilisateur qu'il doit aller le créer dans SEPASignature
                If Alerte1.AlerteAfficherMessage(696701) = MsgBoxResult.Yes Then
                    DebitDirect.EditionMandatCree(False)
                End If

            End If
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Walks every row of the current grid view and converts or corrects each file allowed by the
    ''' automatic-conversion settings and licences. Content whose full hash is already tagged |CHKED
    ''' in the log table is skipped. Each converted file is then tagged so that a later pass skips
    ''' it.
    ''' </summary>
    Public Sub ConvertirToutFichierBoiteEnvoi()
        Try
            Dim strPathFichier As String
            Dim objParapheurValideur As ClassParapheurValideur
            Dim row As DataRowView
            Dim idx As Integer

            Dim frmAttenteUtilisateur As FormAttenteUtilisateurExe
            Dim ParametresForApplication As String
            Dim strFichierConvertis As String

            ' blnsepa and blncorrect record whether any conversion-type or correction-type file
            ' passed the filter, and so choose the report. blnconv keeps its False value, so the
            ' line scan below runs for every file that is not camt.054.
            Dim blncorrect As Boolean = False
            Dim blnsepa As Boolean = False
            Dim blnconv As Boolean = False

            Dim blnConvertirPrelevement As Boolean

            Try
                TurboDLL.General.archiverRapport()

            Catch

            End Try

            Try
                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt")
            Catch
                ' OK
            End Try

            ' Starts empty and takes the first converted path, which is what the report receives.
            strFichierConvertis = ""

            Dim strPathINI As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"
            Dim oGestionFichierIniBP As New GestionFichierIni(strPathINI)
            ' The label text is cleared so only the title, rewritten per file, is shown.
            frmAttenteUtilisateur = New FormAttenteUtilisateurExe("Vérification de fichier à convertir", "TFC.EVOL")
            frmAttenteUtilisateur.Show()
            frmAttenteUtilisateur.lblTexte.Text = ""
            Try

                ' Set once before the loop, so the mandate check at the end spans the whole pass.
                gdtDebutConversion = Now

                ' Rows are read by index from DataGrid1's current view, so only the files listed
                ' there are considered.
                For idx = 0 To DataGrid1.datagridrecupererview.RowCount - 1
                    row = CType(DataGrid1.datagridrecupererview.GetRow(idx), System.Data.DataRowView)
                    ' Outside the statement-information view the path is the row's CHEMIN_COMPLET;
                    ' in that view it is built from gstrCheminAFB and NOM_FICHIER.
                    strPathFichier = If(gstrNoeudSelectionne <> REL_INFORMATIONS_COMPLEMENTAIRES, TurboDLL.General.TransformeCStr(row.Item("CHEMIN_COMPLET")), TurboDLL.General.gstrCheminAFB & "\" & TurboDLL.General.TransformeCStr(row.Item("NOM_FICHIER")))
                    'Ce fichier a déjà été converti
                    If gstrNoeudSelectionne = REL_INFORMATIONS_COMPLEMENTAIRES AndAlso System.IO.Path.GetFileNameWithoutExtension(strPathFichier).ToUpper.EndsWith("_CONV") Then
                        ' The _CONV test ignores case and the extension, so a file named like
                        ' ABC_conv.xml is skipped as well.
                        Continue For
                    End If

                    ' The two views name their comment column differently: COMMENTAIRE and
                    ' COMMENTAIRES.
                    Dim commentaire As String = TurboDLL.General.TransformeCStr(If(gstrNoeudSelectionne <> REL_INFORMATIONS_COMPLEMENTAIRES, row.Item("COMMENTAIRE"), row.Item("COMMENTAIRES")))

                    objParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strPathFichier)
                    ' A comment mentioning pain.001.002.03 or pain.001.003.03 bypasses the comment
                    ' rule, the type filter, the record scan and the prompts. Such a file goes
                    ' straight to the hash check and conversion below.
                    If commentaire.Contains("pain.001.002.03") Or commentaire.Contains("pain.001.003.03") Then

                    Else
                        ' Otherwise a file with a non-empty comment is skipped unless the comment
                        ' contains La référence de remise; an empty comment passes.
                        If row Is Nothing OrElse Not IsEmpty(commentaire, True) AndAlso InStr(commentaire, "La référence de remise") = 0 Then
                            Continue For
                        End If

                        ' On filtre les fichiers en fonction du type du fichier et des droits sur le module
                        If AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.Virement160 AndAlso gblnConversionAutomatique160 _
                                OrElse objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.Virement320 AndAlso gblnConversionAutomatique320 _
                                OrElse (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementNational OrElse objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternational) AndAlso gblnCorrectionBicIbanAutomatique AndAlso AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert _
                                OrElse AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD AndAlso objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SDD AndAlso gblnConversionAutomatiqueAVP _
                                OrElse objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.DomiciliationRemboursement AndAlso gblnCorrectionBicIbanAutomatique AndAlso AccesModules.AccesModule.NumeroSerie.SEPADebitDirect _
                                OrElse AccesModules.AccesModule.NumeroSerie.Restitution_SEPA AndAlso gblnConversionAutomatiqueCamt54 AndAlso Releves.IsCamt054(strPathFichier) Then

                            ' Eviter de traiter des fichiers ERR
                            If System.IO.Path.GetExtension(strPathFichier).ToUpper = ".ERR" Then Continue For


                            ' The filter above is six alternatives joined by OrElse, each an
                            ' AndAlso chain because AndAlso binds tighter. 160 transfers need the
                            ' SCT licence and gblnConversionAutomatique160. 320 transfers need
                            ' gblnConversionAutomatique320. National or international transfers
                            ' need gblnCorrectionBicIbanAutomatique and the SEPA transfer licence.
                            ' SDD needs its licence and gblnConversionAutomatiqueAVP. Refunds need
                            ' the BIC/IBAN flag and the SEPA debit licence. camt.054 needs the
                            ' restitution licence and gblnConversionAutomatiqueCamt54.
                            Application.DoEvents()
                            ' These flags only choose the report at the end. They are set as soon
                            ' as a file passes the filter, even if a prompt or the hash check
                            ' later skips it.
                            Select Case objParapheurValideur.Contenu_Fichier.CodeOperation
                                Case TypeFichier.SDD, TypeFichier.PrelevementAccelere, TypeFichier.Virement160, TypeFichier.VirementTresorerie, TypeFichier.LCR, TypeFichier.Virement320
                                    blnsepa = True
                                Case TypeFichier.VirementNational, TypeFichier.VirementInternational, TypeFichier.DomiciliationRemboursement
                                    blncorrect = True
                            End Select

                            ' Reset for each file. A cancelled prompt clears it, and the file is
                            ' then skipped before the hash check.
                            blnConvertirPrelevement = True
                            ' The displayed name is taken from the trimmed path, matching the path
                            ' the reader opens below.
                            frmAttenteUtilisateur.lblTitre.Text = "Contrôle de '" & Path.GetFileName(TurboDLL.General.TransformeCStr(strPathFichier).Trim) & "' en cours ..."

                            Dim strHashSha1 As String = TurboDLL.GestionDesFichiers.CalculHashRapideFichier(strPathFichier)
                            If blnconv = False Then

                                ' camt.054 files are not read line by line and keep
                                ' blnConvertirPrelevement True.
                                If Not Releves.IsCamt054(strPathFichier) Then

                                    ' Opened outside the Try and released in its Finally, so a
                                    ' prompt that throws still closes the file.
                                    Dim stream As StreamReader = New StreamReader(TurboDLL.General.TransformeCStr(strPathFichier).Trim)

                                    Try

                                        While Not stream.EndOfStream
                                            Dim strLigneLue As String = stream.ReadLine
                                            If strLigneLue.StartsWith("03") Then
                                                Dim strDosInfos As String
                                                Dim codeRejet As String
                                                Dim dosCode As String
                                                'récupération du rib complet

                                                strDosInfos = Mid(strLigneLue, 150, 5) & Mid(strLigneLue, 87, 5) & Mid(strLigneLue, 92, 11)
                                                ' Same 21-character account key built from
                                                ' characters 150 to 154, 87 to 91 and 92 to 102 plus
                                                ' GeneralControlerRib's result.
                                                strDosInfos &= GeneralControlerRib(strDosInfos & "00")

                                                ' Characters 13 to 18, trimmed, sent to the account
                                                ' forms raw or as an ICS.
                                                codeRejet = Trim(Mid(strLigneLue, 13, 6))

                                                'récupération du dos code à partir du rib
                                                dosCode = GetDosCodeFromRIBMemoire(strDosInfos)

                                                Dim strApplCode As String = ""
                                                Select Case strLigneLue.Substring(2, 2)

                                                    Case "02", "27", "28", "73", "76", "77", "78"

                                                        strApplCode = "SCT"

                                                    Case "08", "85", "86"

                                                        strApplCode = "SDD|4"

                                                End Select


                                                ' Here the IBAN fallback runs after the code mapping
                                                ' rather than before it; neither step depends on the
                                                ' other, so the result is the same.
                                                If dosCode Is Nothing Then
                                                    'si pas trouvé alors essayer de rechercher le dos_code à partir de l'iban
                                                    Dim strIBAN As String = "FR" & GeneralControlerIban("FR00" & strDosInfos) & strDosInfos
                                                    dosCode = GetDosCodeFromRibIbanMemoire(strIBAN, "")

                                                End If


                                                ' An unknown account prompts only when the file
                                                ' itself is SDD. For other types, a non-transfer
                                                ' record with no account passes without a prompt and
                                                ' skips the emitter loops.
                                                If dosCode Is Nothing AndAlso strApplCode <> "SCT" Then
                                                    If objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SDD Then
                                                        ' Yes opens the account form, and anything but OK
                                                        ' there clears blnConvertirPrelevement. No keeps the
                                                        ' file, and any other answer clears it.
                                                        Select Case Alerte1.AlerteAfficherMessage(7307, strDosInfos)
                                                            Case DialogResult.Yes
                                                                Dim blnCreationOkay As Boolean
                                                                Dim CompteForm As FormCompte

                                                                blnCreationOkay = False

                                                                'ouverture du formulaire des comptes afin de sélectionner un autre dos code
                                                                CompteForm = New FormCompte(blnCreationOkay, strDosInfos, True, strApplCode, NumeroNationalEmetteurToICS(codeRejet), , True)

                                                                Try
                                                                    CompteForm.ShowDialog()
                                                                    If CompteForm.DialogResult <> System.Windows.Forms.DialogResult.OK Then

                                                                        blnConvertirPrelevement = False

                                                                    End If
                                                                Finally
                                                                    If Not CompteForm Is Nothing Then CompteForm.Dispose()
                                                                End Try

                                                            Case DialogResult.No

                                                            Case Else

                                                                blnConvertirPrelevement = False

                                                        End Select
                                                    End If
                                                ElseIf strApplCode <> "SCT" Then
                                                    ' Emitter loops as in ConvertirFichiers. The SDD
                                                    ' loop clears blnConvertirPrelevement on a cancelled
                                                    ' dialog. The GTAW loop throws instead, and the
                                                    ' Catch around the row loop turns that into the end
                                                    ' of the whole pass, so later rows are not
                                                    ' processed.
                                                    Dim blnGestionEmetteurOk As Boolean = True
                                                    Do
                                                        blnGestionEmetteurOk = True
                                                        Dim drwSDD As DataRowView = RecupererDonneesDataRowMemoire(New Object() {CInt(dosCode), "SDD"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                                                        Dim blnCreationOkay As Boolean = False
                                                        If drwSDD Is Nothing Then
                                                            blnGestionEmetteurOk = False
                                                            ' strApplCode cannot be SCT in this branch, so
                                                            ' message 7308 is the one shown.
                                                            Select Case Alerte1.AlerteAfficherMessage(If(strApplCode <> "SCT", 7308, 73080), RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                Case DialogResult.Yes
                                                                    Dim intOldID As Integer = gintIdElementSelectionne
                                                                    Dim intOldSocId As Integer = gintSocieteSelectionne
                                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                    gintIdElementSelectionne = CInt(dosCode)
                                                                    blnCreationOkay = True
                                                                    Dim FormCompte1 As New FormCompte(blnCreationOkay, , False, strApplCode, NumeroNationalEmetteurToICS(codeRejet), , True)
                                                                    Try
                                                                        FormCompte1.ShowDialog()
                                                                    Finally
                                                                        If Not FormCompte1 Is Nothing Then FormCompte1.Dispose()
                                                                    End Try

                                                                    gintIdElementSelectionne = intOldID
                                                                    gintSocieteSelectionne = intOldSocId
                                                                Case DialogResult.No
                                                                    blnGestionEmetteurOk = True
                                                                Case Else
                                                                    blnGestionEmetteurOk = True
                                                                    blnConvertirPrelevement = False

                                                            End Select
                                                        ElseIf IsEmpty(drwSDD.Item("DOS_EMETTEUR"), True) Then
                                                            blnGestionEmetteurOk = False
                                                            Select Case Alerte1.AlerteAfficherMessage(7309, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                Case DialogResult.Yes
                                                                    Dim intOldID As Integer = gintIdElementSelectionne
                                                                    gintIdElementSelectionne = CInt(dosCode)
                                                                    Dim intOldSocId As Integer = gintSocieteSelectionne
                                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                    blnCreationOkay = True
                                                                    Dim FormCompte1 As New FormCompte(blnCreationOkay, , False, strApplCode, NumeroNationalEmetteurToICS(codeRejet), , True)
                                                                    Try
                                                                        FormCompte1.ShowDialog()
                                                                    Finally
                                                                        If Not FormCompte1 Is Nothing Then FormCompte1.Dispose()
                                                                    End Try

                                                                    gintIdElementSelectionne = intOldID
                                                                    gintSocieteSelectionne = intOldSocId
                                                                Case DialogResult.No
                                                                    blnGestionEmetteurOk = True
                                                                Case Else
                                                                    blnGestionEmetteurOk = True
                                                                    blnConvertirPrelevement = False
                                                            End Select

                                                        End If
                                                    Loop Until blnGestionEmetteurOk
                                                    Do
                                                        blnGestionEmetteurOk = True
                                                        ' The GTAW row is looked up with the same DOS_CODE
                                                        ' and re-read on every pass until it exists with an
                                                        ' emitter or the user answers No.
                                                        Dim drwSDD As DataRowView = RecupererDonneesDataRowMemoire(New Object() {CInt(dosCode), "GTAW"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                                                        Dim blnCreationOkay As Boolean = False
                                                        If drwSDD Is Nothing Then
                                                            blnGestionEmetteurOk = False
                                                            Select Case Alerte1.AlerteAfficherMessage(73081, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                Case DialogResult.Yes
                                                                    Dim intOldID As Integer = gintIdElementSelectionne
                                                                    Dim intOldSocId As Integer = gintSocieteSelectionne
                                                                    gintIdElementSelectionne = CInt(dosCode)
                                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                    blnCreationOkay = True
                                                                    Dim CompteForm As New FormCompte(blnCreationOkay, , False, "GTAW", , codeRejet, True)
                                                                    Try
                                                                        CompteForm.ShowDialog()
                                                                    Finally
                                                                        If Not CompteForm Is Nothing Then CompteForm.Dispose()

                                                                    End Try
                                                                    gintIdElementSelectionne = intOldID
                                                                    gintSocieteSelectionne = intOldSocId
                                                                Case DialogResult.No
                                                                    blnGestionEmetteurOk = True
                                                                Case Else
                                                                    Throw New Exception()
                                                            End Select
                                                        ElseIf IsEmpty(drwSDD.Item("DOS_EMETTEUR"), True) Then
                                                            blnGestionEmetteurOk = False
                                                            Select Case Alerte1.AlerteAfficherMessage(73090, RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                Case DialogResult.Yes
                                                                    Dim intOldID As Integer = gintIdElementSelectionne
                                                                    Dim intOldSocId As Integer = gintSocieteSelectionne
                                                                    gintIdElementSelectionne = CInt(dosCode)
                                                                    gintSocieteSelectionne = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "SOC_CODE", New Object() {CInt(dosCode)}, New String() {"DOS_CODE"}))
                                                                    blnCreationOkay = True
                                                                    Dim CompteForm As New FormCompte(blnCreationOkay, , False, "GTAW", , codeRejet, True)
                                                                    Try
                                                                        CompteForm.ShowDialog()
                                                                    Finally
                                                                        If Not CompteForm Is Nothing Then CompteForm.Dispose()
                                                                    End Try
                                                                    gintIdElementSelectionne = intOldID
                                                                    gintSocieteSelectionne = intOldSocId
                                                                Case DialogResult.No
                                                                    blnGestionEmetteurOk = True
                                                                Case Else
                                                                    Throw New Exception()
                                                            End Select

                                                        End If

                                                    Loop Until blnGestionEmetteurOk

                                                End If ' fin de if vide
                                            End If
                                        End While
                                    Finally

                                        If Not stream Is Nothing Then stream.Dispose()
                                    End Try

                                End If

                            Else
                                ' Reached only when blnconv is True, which this method never sets.
                                blnConvertirPrelevement = False

                            End If

                            ' A file refused during the scan is skipped here; it is neither
                            ' converted nor tagged.
                            If Not blnConvertirPrelevement Then
                                Continue For

                            End If

                        Else
                            ' Files outside the filter are skipped without their hash being
                            ' computed.
                            Continue For
                        End If

                    End If


                    ' The SHA-1 hash is computed only if the parsed content does not already carry
                    ' one; it is the key both isDejaControle and MarquerCommeTeste use.
                    If objParapheurValideur.Contenu_Fichier.Hash_Fichier Is Nothing Then objParapheurValideur.Contenu_Fichier.Hash_Fichier = TurboDLL.GestionDesFichiers.CalculHashSHA1Fichier(strPathFichier)

                    ' False selects the full-hash column. A file whose Contenu_Fichier row has
                    ' |CHKED in REFERENCE is passed over, so identical content is converted at
                    ' most once across passes. A file with no row at all is converted.
                    If Not isDejaControle(objParapheurValideur.Contenu_Fichier.Hash_Fichier, False) Then

                        If strFichierConvertis.Trim = "" Then
                            ' Only the first file converted in the pass is kept for the report.
                            strFichierConvertis = strPathFichier
                        End If

                        ' Refunds and national or international transfers are titled as a
                        ' correction, every other type as a conversion.
                        frmAttenteUtilisateur.lblTitre.Text = If(objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.DomiciliationRemboursement OrElse objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementNational OrElse objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternational, "Correction", "Conversion") & " de '" & Path.GetFileName(strPathFichier) & "' en cours ..."

                        Application.DoEvents()

                        'Appel du convertisseur de fichier
                        ParametresForApplication = "/fileFrom=""" & strPathFichier & """ " & "/profil=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """ /FromSev2" & If(CBool(New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini").LireINI("GENERAL", "PasRenommageCamt54Origine", False)), " /NoRenameCamt54", "")
                        ' Same switches as ConvertirFichierSelectionne, including the optional
                        ' /NoRenameCamt54.
                        LancerProcessus(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "TurboFileConverter.exe", gfrmMainForm, ParametresForApplication)
                        ' The flag enables the report. MarquerCommeTeste then tags the input's log
                        ' row by full hash, so the next pass finds it already checked.
                        gblnConversionEffectuee = True

                        'Marquer le fichier d'entrée comme contrôlé
                        MarquerCommeTeste(strPathFichier, False, objParapheurValideur.Contenu_Fichier.Hash_Rapide, objParapheurValideur.Contenu_Fichier.Hash_Fichier)
                    End If
                Next
            Catch ex As Exception
            End Try
            frmAttenteUtilisateur.Close()
            ' The conversion report takes precedence: when a conversion-type file passed the
            ' filter and AfficherRapportConversion allows it, only FormRapportMigration is shown.
            ' The correction report appears only otherwise.
            If gblnConversionEffectuee Then
                If oGestionFichierIniBP.LireINI("GENERAL", "AfficherRapportConversion", "True") AndAlso blnsepa Then

                    Using frmRapportMigration As New FormRapportMigration(strFichierConvertis)
                        frmRapportMigration.ShowDialog()
                    End Using

                ElseIf oGestionFichierIniBP.LireINI("GENERAL", "AfficherRapportCorrection", "True") AndAlso blncorrect Then
                    ' The correction report is shown through AfficherRapport with the first
                    ' converted path and the correction title.
                    AfficherRapport(strFichierConvertis, "Rapport de correction")
                End If

                ' The outbox, the files-awaiting view and the statement-information view are
                ' reloaded when current, and only when a conversion ran.
                If gstrNoeudSelectionne = TRANS_BOITE_DENVOI OrElse gstrNoeudSelectionne = PARAPH_FICHIERS_EN_ATTENTE OrElse gstrNoeudSelectionne = REL_INFORMATIONS_COMPLEMENTAIRES Then
                    DatagridRemplirRafraichirDatagrid()

                End If

            End If

            Dim oFichierIniBP As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(gstrPathBPEuroIni)
            Dim strDateFinBandeau As String = oFichierIniBP.LireINI("GENERAL", "DateFinMigration", "01/02/2017")

            ' Same mandate check as the other entry points, bounded by the pass start time.
            If Now < CDate(strDateFinBandeau) AndAlso RecupererDonneesDataRow("SELECT TOP 1 ID_MANDAT FROM MANDAT WHERE DATE_CREATION > " & FormaterDate(DebitDirect.gdtDebutConversion, True), ModuleSEPADebitDirect.BDD) IsNot Nothing Then

                'si il y a un nouveau mandat créé alors on avertit l'utilisateur qu'il doit aller le créer dans SEPASignature
                If Alerte1.AlerteAfficherMessage(696701) = MsgBoxResult.Yes Then
                    DebitDirect.EditionMandatCree(False)
                End If

            End If

        Catch ex As Exception

        End Try



    End Sub
#End Region

#Region "Accès au conversion SSE Old old"

    ''' <summary>
    ''' Returns True at the first line of RapportDeConversion.txt containing ** Remise  and False
    ''' after reading to the end. A missing or unreadable file ends in the Catch, and the function
    ''' then returns its default False.
    ''' </summary>
    Public Function correctionEffectuee(ByVal strFirstFile As String) As Boolean
        Dim sbReglesApplique As New System.Text.StringBuilder
        Try

            Dim bln As Boolean = False
            ' The file is opened and scanned from the top on every call, and the reader is closed
            ' by Using even on the early Return.
            Using stream As New StreamReader(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt")
                While Not stream.EndOfStream

                    Dim strLine As String = stream.ReadLine
                    If strLine.Contains("** Remise ") Then
                        Return True

                    End If
                End While
            End Using
            Return False
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Appends |CHKED to the REFERENCE of the Contenu_Fichier log row whose hash matches, which is
    ''' the mark isDejaControle looks for. blnUseHashRapideAsKey selects Hash_Rapide or HASH as the
    ''' key column for both the lookup and the update.
    ''' </summary>
    Public Sub MarquerCommeTeste(ByVal NomFichier As String, ByVal blnUseHashRapideAsKey As Boolean, ByVal strHashrapide As String, ByVal strHashSha1 As String)
        Dim strHash As String
        Dim strHashRapideFichier As String

        Dim strReference As String
        ' The reference starts empty, so a file with no matching row gets the value |CHKED alone.
        strReference = String.Empty
        strHashRapideFichier = strHashrapide
        strHash = strHashSha1

        ' When the report holds a remittance block, the file is parsed again and its current
        ' reference and both hashes replace the ones passed in. Otherwise the reference is read
        ' from the existing log row.
        If correctionEffectuee(NomFichier) Then
            Dim oClsContFich As New CLSContenuFichier(NomFichier, False, True, False)
            strReference = oClsContFich.Reference
            strHash = oClsContFich.Hash_Fichier
            strHashRapideFichier = oClsContFich.Hash_Rapide

        Else
            Dim drwResult As DataRow
            Dim strRequest As String = "SELECT Date_Analyse,Hash,Hash_Rapide, Hash_Ebics, Reference FROM Contenu_Fichier "

            ' Single quotes in the hash are doubled before it goes into the literal, so a value
            ' a'b is written as 'a''b'.
            strRequest &= " WHERE " & If(blnUseHashRapideAsKey, "Hash_Rapide", "HASH") & " = '" & Replace(If(blnUseHashRapideAsKey, strHashRapideFichier, strHash), "'", "''") & "'"

            drwResult = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow(strRequest, TurboDLL.BaseDeDonnees.ListeBDD.LOG)


            If drwResult IsNot Nothing Then

                strReference = TurboDLL.General.TransformeCStr(drwResult.Item("Reference"))

            End If

        End If

        ' For an SQL log base the update is parameterised; otherwise the same statement is built
        ' as text with quotes doubled. In both cases a reference ABC becomes ABC|CHKED. Marking
        ' again reads ABC|CHKED and writes ABC|CHKED|CHKED, which isDejaControle still accepts
        ' because it tests with Contains.
        If SQLHelper.IsBaseSQL(TurboDLL.BaseDeDonnees.ListeBDD.LOG) Then

            Dim lstrSQLParams As New List(Of SqlParameter)
            lstrSQLParams.Add(New SqlParameter("@REFERENCE", strReference & "|CHKED"))

            If blnUseHashRapideAsKey Then

                ' Either key value is bound to the one @HASH parameter, matching the column chosen
                ' in the WHERE clause below.
                lstrSQLParams.Add(New SqlParameter("@HASH", strHashRapideFichier))
            Else
                lstrSQLParams.Add(New SqlParameter("@HASH", strHash))

            End If
            Dim strReq As String = "UPDATE CONTENU_FICHIER SET REFERENCE = @REFERENCE"

            strReq = strReq & " WHERE " & If(blnUseHashRapideAsKey, "Hash_Rapide", "HASH") & " = @HASH"

            ExecuterRequete(strReq, TurboDLL.BaseDeDonnees.ListeBDD.LOG, True, Nothing, True, -1, lstrSQLParams)

        Else

            ' The stored reference has its quotes doubled and |CHKED appended inside the same
            ' literal.
            Dim strReq As String = "UPDATE CONTENU_FICHIER SET REFERENCE = '" & Replace(strReference, "'", "''") & "|CHKED'"

            strReq = strReq & " WHERE " & If(blnUseHashRapideAsKey, "Hash_Rapide", "HASH") & " = '" & Replace(If(blnUseHashRapideAsKey, strHashRapideFichier, strHash), "'", "''") & "'"

            ExecuterRequete(strReq, TurboDLL.BaseDeDonnees.ListeBDD.LOG)

        End If
    End Sub

    ''' <summary>
    ''' Looks up the Contenu_Fichier row by full hash or, when blnIsHashRapide converts to True, by
    ''' HASH_RAPIDE. Returns True only if REFERENCE contains |CHKED. The flag is typed String but
    ''' read with CBool, so a Boolean False passed in becomes the text False and is read back as
    ''' False. No matching row leaves the function at its end with the default False.
    ''' </summary>
    Public Function isDejaControle(ByVal strHashB64 As String, ByVal blnIsHashRapide As String) As Boolean

        Dim drwRecord As DataRow
        Dim strReq As String = String.Format("SELECT * FROM Contenu_Fichier WHERE {0}", If(CBool(blnIsHashRapide), "HASH_RAPIDE = '" & Replace(strHashB64, "'", "''") & "'", "Hash = '" & Replace(strHashB64, "'", "''") & "'"))
        drwRecord = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow(strReq, TurboDLL.BaseDeDonnees.ListeBDD.LOG)

        If Not drwRecord Is Nothing Then

            If drwRecord.Item("REFERENCE").ToString.Contains("|CHKED") Then

                Return True
            Else
                Return False
            End If
        End If


    End Function


    ''' <summary>
    ''' Découpe un fichier si le nombre de remise à l'intérieur est supérieur au seuil de découpe défini dans Bpeuro.ini.
    ''' Si cette clé est inexistante ou à 0 alors le seuil de découpe vaut 0.
    ''' </summary>
    ''' <param name="frmFormAttentePP">Panel d'affichage de l'avancement du processus.</param>
    ''' <param name="isSMR">Permet de lancer la vérification en changeant le seuil par le seuil SMR. Booléen.</param>
    ''' <remarks></remarks>
    Public Sub DecouperToutFichierBoiteEnvoi(ByRef frmFormAttentePP As FormAttenteUtilisateur, Optional ByVal isSMR As Boolean = False)

        ' Progress goes through the wait form's background worker: -1 after the labels change, 2
        ' after the bar's range is set to the grid row count with step 1, and 1 exactly once per
        ' row. This keeps the number of steps equal to the range.
        Try

            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Vérification des fichiers à découper"
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement en cours ..."
            frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)

            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
            ' The maximum equals the number of rows in the view, one step for each row examined
            ' below.
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = DataGrid1.datagridrecupererview.RowCount()
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1

            frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(2, clsDonneesUtilisateurAttenteUtilisateur)

            Application.DoEvents()
            Dim objParapheurValideur As ClassParapheurValideur = Nothing
            Dim row As DataRowView
            Dim strPathFichier As String

            For idx As Integer = 0 To DataGrid1.datagridrecupererview.RowCount - 1

                row = CType(DataGrid1.datagridrecupererview.GetRow(idx), System.Data.DataRowView)
                ' Rows are read by index from the current grid view, and the path comes from
                ' CHEMIN_COMPLET.
                strPathFichier = TurboDLL.General.TransformeCStr(row.Item("CHEMIN_COMPLET"))

                objParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strPathFichier) 'retourne Nothing si fichier non supporté
                Dim strParam As String


                ' National and international transfers and refunds are cut by remittance count;
                ' every other type is considered only in SMR mode.
                Select Case objParapheurValideur.Contenu_Fichier.CodeOperation

                    Case TypeFichier.VirementNational, TypeFichier.VirementInternational, TypeFichier.DomiciliationRemboursement


                        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Découpe du fichier si nécessaire"
                        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = strPathFichier
                        frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)

                        frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, clsDonneesUtilisateurAttenteUtilisateur)

                        Dim intNbRemiseDecoupe As Integer
                        ' NBRemiseDecoupeFichier is read again for each row and defaults to 0,
                        ' which disables cutting. Otherwise a file with more remittances than the
                        ' value is cut: 51 remittances against a threshold of 50 is cut, exactly
                        ' 50 is kept.
                        intNbRemiseDecoupe = CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "GENERAL", "NBRemiseDecoupeFichier", "0"))
                        ' A RemiseCollection of Nothing also leaves the file whole.
                        If Not (intNbRemiseDecoupe = 0) AndAlso Not objParapheurValideur.Contenu_Fichier.RemiseCollection Is Nothing AndAlso objParapheurValideur.Contenu_Fichier.RemiseCollection.Count > intNbRemiseDecoupe Then

                            'on découpe le fichier
                            strParam = "/filetocut=""" & strPathFichier & """ " & "/profil=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours
                            ' The converter is launched with /filetocut and the profile, with
                            ' Nothing as owner form.
                            LancerProcessus(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "TurboFileConverter.exe", Nothing, strParam)
                        End If

                    Case Else
                        'SMR
                        'à part, car autres fichiers peuvent être dans la boite d'envoi et dans la vue, donc les autres ne seront pas affichés.
                        If isSMR AndAlso TurboDLL.General.TransformeCStr(objParapheurValideur.Contenu_Fichier.Type_Fichier_Complet) = "Demande de règlement SEPAmail" Then


                            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Découpe du fichier si nécessaire"
                            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = strPathFichier
                            frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)

                            frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, clsDonneesUtilisateurAttenteUtilisateur)

                            Dim intNbMissiveMax As Integer
                            Dim intTailleMax As Integer

                            Dim blnMustCut As Boolean

                            ' SMR limits come from the SMR section of bpeuro.ini: a missive count
                            ' and a file size in bytes, both defaulting to 0.
                            intNbMissiveMax = CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRNbMaxMissives", "0"))
                            intTailleMax = CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRTailleMaxFichier", "0"))


                            ' Starts False so that a file passing both limits is left whole.
                            blnMustCut = False

                            'on controle le seuil en terme de nombre de missives
                            If Not (intNbMissiveMax = 0) AndAlso Not objParapheurValideur.Contenu_Fichier.RemiseCollection Is Nothing AndAlso objParapheurValideur.Contenu_Fichier.RemiseCollection.Count > intNbMissiveMax Then

                                'on doit découper le fichier si le nombre de missive trouvées est supérieur au seuil.
                                blnMustCut = True

                            Else 'on controle la taille de fichier seulement si pas de problème avec le nombre de missive
                                ' Size is checked only when the count test did not already decide.
                                ' With SMRTailleMaxFichier at its default 0, any non-empty file
                                ' exceeds it, and only the single-missive rule below keeps it
                                ' whole.
                                Dim fichier As New IO.FileInfo(strPathFichier)

                                'on controle le seuil en terme de Taille de fichier. 
                                'ne doit pas être supérieur en Octets.
                                If fichier.Length > intTailleMax Then
                                    'on doit découper le fichier si sa taille est supérieure au seuil.
                                    blnMustCut = True
                                End If
                            End If

                            ' Verifier si c'est qu'une seule missive, 
                            ' car sinon il ouvrira la fenêtre de config fichier CFONB au cas où le fichier n'est pas conforme à la Norme
                            ' Donc c'est mieux d'éviter dans ce cas-là. 
                            If objParapheurValideur.Contenu_Fichier.RemiseCollection.Count = 1 Then

                                ' Overrides both limits: a file with one missive is never cut,
                                ' whatever its size.
                                blnMustCut = False

                            End If

                            ' The cut is launched the same way as for transfer files, with Nothing
                            ' as owner form.
                            If blnMustCut Then
                                'on lance la procédure de découpage de fichier
                                strParam = "/filetocut=""" & strPathFichier & """ " & "/profil=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours
                                LancerProcessus(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "TurboFileConverter.exe", Nothing, strParam)
                            End If


                        Else
                            ' Rows that are neither cut candidates nor SMR files still advance the
                            ' bar by one step.
                            frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, clsDonneesUtilisateurAttenteUtilisateur)
                        End If


                End Select
                Application.DoEvents()

            Next


            ' The done flag depends on the mode: gblnDecoupeSMREffectuee for SMR runs,
            ' gblnDecoupeEffectuee otherwise. An exception in the loop goes to the Catch first and
            ' leaves both flags as they were.
            If isSMR = True Then
                gblnDecoupeSMREffectuee = True

            Else
                gblnDecoupeEffectuee = True

            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows in FormListeMAJ the part of RapportDeConversion.txt that starts at the last ****
    ''' header naming strFirstFile (or any header when blnShowAll) and carrying today's short date,
    ''' up to the end of the file. An empty name without blnShowAll returns at once. Nothing is
    ''' shown when no header qualifies or the file cannot be read.
    ''' </summary>
    Public Sub AfficherRapport(ByVal strFirstFile As String, Optional ByVal strNomFenetre As String = "Rapport de conversion", Optional ByVal blnShowAll As Boolean = False)

        If TurboDLL.General.IsEmpty(strFirstFile) AndAlso Not blnShowAll Then

            Exit Sub

        End If

        Dim sbReglesApplique As New System.Text.StringBuilder

        Try

            Dim bln As Boolean = False

            ' The report file is read whole on every call; if it is absent, the Catch ends the
            ' method with nothing shown.
            Using stream As New StreamReader(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt")
                While Not stream.EndOfStream

                    Dim strLine As String = stream.ReadLine
                    ' A qualifying header starts the capture, and a later qualifying header
                    ' discards what was gathered so only the last block remains. Once capturing,
                    ' every following line is kept, headers for other files included. Example:
                    ' headers for A today, B today, A today give the second A block and everything
                    ' after it.
                    If strLine.Contains("****") Then
                        If blnShowAll OrElse strLine.Contains(strFirstFile) Then

                            ' The date test uses the current culture's short date format, so only
                            ' headers containing today's date in that form qualify.
                            If strLine.Contains(Now.ToShortDateString) Then
                                If bln Then
                                    sbReglesApplique = New System.Text.StringBuilder
                                End If
                                bln = True
                            End If

                        End If
                    End If
                    If bln Then
                        If strLine.Contains("****") Then
                            ' A blank line is written before each header to separate the blocks in
                            ' the window.
                            sbReglesApplique.AppendLine()
                        End If
                        sbReglesApplique.AppendLine(strLine)

                    End If

                End While
            End Using

            ' The window opens only if some header qualified; the StringBuilder is handed over as
            ' built.
            If bln Then
                Using frmListeMAJ As New FormListeMAJ(sbReglesApplique, strNomFenetre)
                    frmListeMAJ.ShowDialog()
                End Using
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same extraction as AfficherRapport, but it reads RapportDeCorrection.txt and is titled
    ''' Rapport de correction by default.
    ''' </summary>
    Public Sub AfficherRapportCorrection(ByVal strFirstFile As String, Optional ByVal strNomFenetre As String = "Rapport de correction", Optional ByVal blnShowAll As Boolean = False)

        If TurboDLL.General.IsEmpty(strFirstFile) AndAlso Not blnShowAll Then

            Exit Sub

        End If

        Dim sbReglesApplique As New System.Text.StringBuilder

        Try

            Dim bln As Boolean = False

            Using stream As New StreamReader(My.Application.Info.DirectoryPath & "\log\RapportDeCorrection.txt")
                While Not stream.EndOfStream

                    Dim strLine As String = stream.ReadLine
                    If strLine.Contains("****") Then
                        If blnShowAll OrElse strLine.Contains(strFirstFile) Then

                            ' As in AfficherRapport, only headers carrying today's short date
                            ' start or restart the capture.
                            If strLine.Contains(Now.ToShortDateString) Then
                                If bln Then
                                    sbReglesApplique = New System.Text.StringBuilder
                                End If
                                bln = True
                            End If

                        End If
                    End If
                    If bln Then
                        If strLine.Contains("****") Then
                            sbReglesApplique.AppendLine()
                        End If
                        sbReglesApplique.AppendLine(strLine)

                    End If

                End While
            End Using

            If bln Then
                Using frmListeMAJ As New FormListeMAJ(sbReglesApplique, strNomFenetre)
                    frmListeMAJ.ShowDialog()
                End Using
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "WorkinProgress Boite Denvoi"

    ''' <summary>
    ''' Returns the paths to convert for a single file path or a wildcard pattern. Each candidate
    ''' must be a 160 transfer, a 320 transfer or a 160 debit file, with the matching converter
    ''' licence held and its Conv160, Conv320 or ConvAVP flag in bpeuro.ini True. The list is empty
    ''' when nothing qualifies.
    ''' </summary>
    Public Function ConversionFichiersOperationSelectionnee(ByVal strIdOperationSelectionnee As String, ByVal strFilePath As String) As List(Of String)

        Dim lstrFichiers As New List(Of String)
        Dim strPathINI As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"
        Dim oGestionFichierIniBP As New GestionFichierIni(strPathINI)


        ' Each flag defaults to False, so a missing key disables that file type; CBool parses the
        ' stored text.
        Dim Convert160 As Boolean = CBool(oGestionFichierIniBP.LireINI("GENERAL", "Conv160", "False"))
        Dim ConvertAVP As Boolean = CBool(oGestionFichierIniBP.LireINI("GENERAL", "ConvAVP", "False"))
        Dim Convert320 As Boolean = CBool(oGestionFichierIniBP.LireINI("GENERAL", "Conv320", "False"))

        ' The AndAlso order matters: Directory.Exists runs before GetFiles, which would throw on a
        ' missing folder. The file name serves as the GetFiles pattern and must match at least one
        ' file. When any test fails, the path is still checked directly in the last branch.
        If General.isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(strFilePath)) AndAlso _
           General.isLectureFichierAuthorisee(strFilePath) AndAlso _
           System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strFilePath)) AndAlso _
           System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(strFilePath), System.IO.Path.GetFileName(strFilePath)).Length > 0 Then

            Dim di As New IO.DirectoryInfo(System.IO.Path.GetDirectoryName(strFilePath))   ' Path du repertoire

            ' With * or ? in the path, every file of the folder is examined, not only those
            ' matching the pattern.
            If strFilePath.Contains("*") OrElse strFilePath.Contains("?") Then
                Dim diar1 As IO.FileInfo() = di.GetFiles("*")
                Dim dra As IO.FileInfo

                For Each dra In diar1


                    ' UCase makes the .BAK and .SIG exclusion case-insensitive.
                    If UCase(dra.Extension) <> ".BAK" AndAlso UCase(dra.Extension) <> ".SIG" Then


                        ' The ElseIf chain adds the file when any of the three conditions holds; a
                        ' test that fails on licence or flag falls through to the next one.
                        If IsCFONB_160_Virement_Normal(dra.FullName) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso Convert160 <> False Then
                            ' NOP

                        ElseIf IsCFONB_320_Virement_Europeens(dra.FullName) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso Convert320 <> False Then
                            ' NOP

                        ElseIf IsCFONB_160_Prelevement_Normal(dra.FullName) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD AndAlso ConvertAVP Then
                            ' Convert AVP

                        Else
                            Continue For
                        End If
                        lstrFichiers.Add(dra.FullName)

                    End If

                Next

            Else

                ' A single file is added only if it passes one of the same three tests; otherwise
                ' the empty list is returned.
                If IsCFONB_160_Virement_Normal(strFilePath) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso Convert160 Then
                    ' NOP

                ElseIf IsCFONB_320_Virement_Europeens(strFilePath) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso Convert320 Then
                    ' NOP
                ElseIf IsCFONB_160_Prelevement_Normal(strFilePath) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD AndAlso ConvertAVP Then
                    ' Convert AVP

                Else
                    Return lstrFichiers
                End If
                lstrFichiers.Add(strFilePath)

            End If

        Else

            ' This branch also handles paths that could not be listed. The classifiers return
            ' False for a file that does not exist, so the list comes back empty.
            If IsCFONB_160_Virement_Normal(strFilePath) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso Convert160 Then
                ' NOP
            ElseIf IsCFONB_320_Virement_Europeens(strFilePath) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso Convert320 Then
                ' NOP
            ElseIf IsCFONB_160_Prelevement_Normal(strFilePath) AndAlso AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD AndAlso ConvertAVP Then
                ' Convert AVP
            Else
                Return lstrFichiers
            End If

            lstrFichiers.Add(strFilePath)

        End If
        Return lstrFichiers


    End Function

    ''' <summary>
    ''' Decides from the start of the file alone. After TransmissionVerificationFichier and the
    ''' read-permission checks, an XML file is rejected. Up to six bytes are then read and decoded
    ''' as UTF-8, and the code in characters 3 and 4 is matched. A file starting 0302 yields 02 and
    ''' True; a code outside the list, a missing file or an exception gives False.
    ''' </summary>
    Public Function IsCFONB_160_Virement_Normal(ByVal strFilePath As String) As Boolean
        Try
            TurboDLL.Transmission.TransmissionVerificationFichier(strFilePath)


            ' All three checks must pass before the file is opened; if any fails, the function
            ' runs to its end and returns the default False.
            If General.isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(strFilePath)) AndAlso _
               General.isLectureFichierAuthorisee(strFilePath) AndAlso _
               System.IO.File.Exists(strFilePath) Then

                Dim strLine As String
                Dim strCode_ligne As String
                Dim FileStream As IO.FileStream
                ' XML content is refused before any byte is read.
                If Transmission.isXML(strFilePath) Then Return False
                strLine = ""
                strCode_ligne = ""
                FileStream = Nothing
                Try
                    FileStream = New IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)
                    ' A VB array declared bytes(5) has indexes 0 to 5, so six bytes are requested,
                    ' enough for the two leading characters and the code.
                    Dim bytes(5) As Byte
                    Dim numBytesToRead As Int32 = bytes.Length
                    Dim numBytesRead As Integer = FileStream.Read(bytes, 0, numBytesToRead)
                    strLine = Text.Encoding.UTF8.GetString(bytes)
                Catch ex As Exception
                    Return ""
                Finally
                    ' The stream is closed in Finally on every path, including the early Return in
                    ' the Catch.
                    If Not FileStream Is Nothing Then FileStream.Close()
                End Try
                If strLine.Length >= 5 Then

                    ' Mid is 1-based, so characters 3 and 4 hold the code, which is trimmed and
                    ' compared upper-cased.
                    strCode_ligne = Trim(Mid(strLine, 3, 2))
                    If strLine.Length > 160 Then
                        Return False
                    End If

                    ' traitement 160
                    Select Case UCase(strCode_ligne)

                        ' Only these six codes are accepted as 160 transfers.
                        Case "02", "27", "28", "73", "77", "78"


                            Return True


                    End Select
                End If
            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same procedure as IsCFONB_160_Virement_Normal: permission and existence checks, XML refusal,
    ''' six bytes read. Only the code PI in characters 3 and 4 is accepted.
    ''' </summary>
    Public Function IsCFONB_320_Virement_Europeens(ByVal strFilePath As String) As Boolean
        Try
            TurboDLL.Transmission.TransmissionVerificationFichier(strFilePath)


            If General.isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(strFilePath)) AndAlso _
               General.isLectureFichierAuthorisee(strFilePath) AndAlso _
               System.IO.File.Exists(strFilePath) Then
                Dim strLine As String
                Dim strCode_ligne As String
                Dim FileStream As IO.FileStream
                If Transmission.isXML(strFilePath) Then Return False
                strLine = ""
                strCode_ligne = ""

                FileStream = Nothing
                Try
                    FileStream = New IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim bytes(5) As Byte
                    Dim numBytesToRead As Int32 = bytes.Length
                    Dim numBytesRead As Integer = FileStream.Read(bytes, 0, numBytesToRead)
                    strLine = Text.Encoding.UTF8.GetString(bytes)
                Catch ex As Exception
                    Return ""
                Finally
                    If Not FileStream Is Nothing Then FileStream.Close()
                End Try
                If strLine.Length >= 5 Then

                    strCode_ligne = Trim(Mid(strLine, 3, 2))

                    If strLine.Length > 320 Then
                        Return False
                    End If

                    Select Case UCase(strCode_ligne)

                        Case "PI"


                            Return True

                    End Select
                End If
            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same procedure again, accepting only codes 08 and 85 in characters 3 and 4.
    ''' </summary>
    Public Function IsCFONB_160_Prelevement_Normal(ByVal strFilePath As String) As Boolean
        Try
            TurboDLL.Transmission.TransmissionVerificationFichier(strFilePath)

            If General.isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(strFilePath)) AndAlso _
               General.isLectureFichierAuthorisee(strFilePath) AndAlso _
               System.IO.File.Exists(strFilePath) Then

                Dim strLine As String
                Dim strCode_ligne As String
                Dim FileStream As IO.FileStream
                If Transmission.isXML(strFilePath) Then Return False
                strLine = ""
                strCode_ligne = ""
                FileStream = Nothing
                Try
                    FileStream = New IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim bytes(5) As Byte
                    Dim numBytesToRead As Int32 = bytes.Length
                    Dim numBytesRead As Integer = FileStream.Read(bytes, 0, numBytesToRead)
                    strLine = Text.Encoding.UTF8.GetString(bytes)
                Catch ex As Exception
                    Return ""
                Finally
                    If Not FileStream Is Nothing Then FileStream.Close()
                End Try
                If strLine.Length >= 5 Then

                    ' Characters 3 and 4, trimmed and upper-cased as in the other two classifiers.
                    strCode_ligne = Trim(Mid(strLine, 3, 2))

                    If strLine.Length > 160 Then
                        Return False
                    End If
                    ' traitement 160
                    Select Case UCase(strCode_ligne)

                        Case "08", "85"


                            Return True


                    End Select
                End If
            End If

        Catch ex As Exception

        End Try

    End Function



#End Region

End Module
