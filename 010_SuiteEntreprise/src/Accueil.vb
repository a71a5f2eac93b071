' Builds the home screen of the main form in two phases: a synchronous pass that fills the backup
' and update status from RalreRex.ini, and a deferred pass driven by server data.
' AccueilCreerAccueil runs the first pass, then starts a background thread that calls
' TurboDLL.Acceuil.recupAccueilXml and raises blnDemarreTimerAccueil. The 100 ms timer, enabled
' during the first pass, waits for that flag, clears it and reads accueil.XML, handing each table
' to a branch chosen by table name. Those branches update controls, a database limit and the
' serial number, and fill the popup list, which ShowPopup then walks after being queued on the
' form with BeginInvoke. Module fields carry state between these steps: the update notes in
' sbListeMAJ, which the details link also reads, the popup list, and flags that limit the backup
' balloon and the automatic update launch to at most one each.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.IO
Imports TurboDLL.GestionDesFichiersIni
Imports System.Security.Cryptography
Imports TurboDLL
Imports System.Security.Cryptography.X509Certificates

Module Accueil

    Public Delegate Sub ShowPopupDelegate()

    ''' <summary>
    ''' Ticks every 100 ms once enabled in AccueilMAJPageDemarrage; the handler does nothing until
    ''' blnDemarreTimerAccueil is raised.
    ''' </summary>
    Private WithEvents TimerAccueil As New Timer
    ''' <summary>
    ''' Handshake flag: set to True by the background thread at the end of AccueilCreerXML, and set
    ''' back to False by the tick handler before it reads the XML, so each raise is handled by a
    ''' single tick.
    ''' </summary>
    Public blnDemarreTimerAccueil As Boolean = False
    ''' <summary>
    ''' Filled by the TURBOUPDATE branch of the tick handler and handed to FormListeMAJ by the
    ''' details link. It stays empty until the first successful tick.
    ''' </summary>
    Private sbListeMAJ As New System.Text.StringBuilder
    ''' <summary>
    ''' Set once the silent data download or the silent updater has been started. Both launch paths
    ''' check it, so neither runs a second time while the module is loaded.
    ''' </summary>
    Private blnMAJAutoLancee As Boolean = False
    Private blnMAJDonneesSilentLancee As Boolean = False
    ''' <summary>
    ''' A Thread object can be started only once, which is why AccueilCreerAccueil swaps in a new
    ''' instance on later calls.
    ''' </summary>
    Dim ThreadAccueilXML As New System.Threading.Thread(AddressOf AccueilCreerXML)

    ''' <summary>
    ''' Keeps the "make a backup" balloon to the first display that finds an old backup; later
    ''' refreshes only update the text and the button.
    ''' </summary>
    Private blnPremierAffichageAccueil As Boolean = True

    ''' <summary>
    ''' Liste des popup venant de l'acceuil XML
    ''' </summary>
    ''' <remarks></remarks>
    Private lstMsgAcceuil As List(Of FormMessagePopup.PopupAcceuil) = Nothing

#Region "Accueil pages"

#Region "DemarrageSE"
    '*********************************************************************************************
    'Traitement de la page : Page d'accueil
    'But : Site les messages issus du web service
    '*********************************************************************************************
    Public Sub AccueilCreerAccueil()
        ' The INI-based part runs first, on the calling thread. It also enables the timer, so the
        ' thread started below has something waiting for its flag.
        AccueilMAJPageDemarrage()
        ' An unstarted thread can be started as is. Any other state, finished or still running,
        ' gets a fresh Thread object; if the old one is still running, both run at the same time.
        If ThreadAccueilXML.ThreadState = System.Threading.ThreadState.Unstarted Then
            ThreadAccueilXML.Start()
        Else
            ThreadAccueilXML = New System.Threading.Thread(AddressOf AccueilCreerXML)
            ThreadAccueilXML.Start()
        End If
    End Sub

    '*********************************************************************************************
    'Procédure privé de creation de l'interface d'accueil
    'But : Créer l'interface d'accueil
    '*********************************************************************************************
    Private Sub AccueilMAJPageDemarrage()
        Dim objRalreRexIni As New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
        Dim dtDateSauv As Date
        Dim dtDateMAJ As Date
        Dim intMessageSave As Integer
        Dim strMesssageRetour As String
        Dim strTab() As String
        Dim strSauveTable() As String
        Dim strNumSerie As String

        Dim msg As String = ""
        Dim strNumVersionOriginal As String

        ' Missing keys come back as "-1", and every check below treats that sentinel as "not
        ' configured".
        strNumVersionOriginal = objRalreRexIni.LireINI("GENERAL", "NumVersion", "-1")
        strMesssageRetour = objRalreRexIni.LireINI("GENERAL", "DelaiSauv", "-1")
        strNumSerie = GestionFichierXML.ConfigXMLSe.NUM_SERIE

        intMessageSave = 0

        Dim objVersion As Version
        objVersion = New Version(Application.ProductVersion)
        ' The timer starts here, but its ticks return at once until the background thread raises
        ' blnDemarreTimerAccueil.
        TimerAccueil.Interval = 100
        TimerAccueil.Enabled = True

        ' The caption uses the raw INI value, so a missing NumVersion key shows as "-1" here.
        gfrmMainForm.nbgFrame2DemarrageSuiteEntreprise.Caption = TurboDLL.General.gstrNomProduit & " (" + objVersion.ToString + ")  -  " & TurboDLL.General.Traduire("Mise à jour N°") & " " & strNumVersionOriginal

        Try
            ' intMessageSave ends as 0 (no backup or an unreadable date), 1 (a recent backup, or
            ' no delay configured) or 2 (the backup is older than DelaiSauv days).
            If objRalreRexIni.LireINI("SAUVEGARDE", "DernSauvegarde", "-1") <> "-1" Then ' Savoir si on a déjà fais une sauvegarde ou pas

                ' The stored date is month/day/year, so part 0 is the month, part 1 the day and
                ' part 2 the year.
                strSauveTable = Split(objRalreRexIni.LireINI("SAUVEGARDE", "DernSauvegarde", "-1"), "/", -1, CompareMethod.Text) 'MM/jj/AAAA
                If strSauveTable.Length = 3 AndAlso IsNumeric(strSauveTable(2)) AndAlso IsNumeric(strSauveTable(1)) AndAlso IsNumeric(strSauveTable(0)) Then
                    ' DateSerial takes (year, month, day), hence the reordered indexes.
                    ' Out-of-range parts roll over instead of failing; for example, month 13
                    ' becomes January of the next year.
                    dtDateSauv = DateSerial(strSauveTable(2), strSauveTable(0), strSauveTable(1))
                    ' IsNumeric is checked first, so the numeric comparison with -1 only ever sees
                    ' a number. A missing DelaiSauv key ("-1") therefore lands in case 1.
                    If IsNumeric(strMesssageRetour) AndAlso strMesssageRetour <> -1 Then
                        ' The comparison is strict. With DelaiSauv = 30, a backup made 30 days ago
                        ' gives 1, while one made 31 days ago gives 2.
                        If DateDiff(DateInterval.Day, dtDateSauv, Today) > strMesssageRetour Then
                            intMessageSave = 2 ' Plus de X jours donc proposé une nouvelle sauvegarde
                        Else
                            intMessageSave = 1 ' Sauvegarde récente inferieur au message de retour
                        End If
                    Else
                        intMessageSave = 1 ' Pas de paramétrage donc sauvegarde récente ok
                    End If
                Else
                    intMessageSave = 0 ' Aucune sauvegarde de fait, format de date incorrect
                End If
            Else
                intMessageSave = 0 ' Aucune sauvegarde de fait
            End If

            ' Only case 2 shows the backup button, and only case 2 can show the balloon.
            Select Case intMessageSave
                Case 0
                    gfrmMainForm.meFrame2DemarrageSauvegarde.Text = TurboDLL.General.Traduire("Aucune sauvegarde effectuée.")
                    gfrmMainForm.lciFrame2DemarrageSauvegardeBouttonSauvegarde.ContentVisible = False

                Case 1
                    gfrmMainForm.meFrame2DemarrageSauvegarde.Text = TurboDLL.General.Traduire("Dernière sauvegarde effectuée le :") & " " & dtDateSauv.ToShortDateString
                    gfrmMainForm.lciFrame2DemarrageSauvegardeBouttonSauvegarde.ContentVisible = False

                Case 2
                    gfrmMainForm.meFrame2DemarrageSauvegarde.Text = TurboDLL.General.Traduire("Dernière sauvegarde effectuée le :") & " " & dtDateSauv.ToShortDateString
                    gfrmMainForm.meFrame2DemarrageSauvegarde.Text &= vbCrLf & vbCrLf
                    gfrmMainForm.meFrame2DemarrageSauvegarde.Text &= TurboDLL.General.Traduire("La dernière sauvegarde remonte à plus de") & " " & strMesssageRetour & " " & TurboDLL.General.Traduire("jours. Cliquez sur le bouton") & " " & """" & TurboDLL.General.Traduire("Sauvegarde") & """ " & TurboDLL.General.Traduire("pour lancer la sauvegarde") & " "
                    gfrmMainForm.lciFrame2DemarrageSauvegardeBouttonSauvegarde.ContentVisible = True

                    If blnPremierAffichageAccueil Then
                        ' The icon for the balloon's first button is resized to 14×14 from the
                        ' same resource family as the 32×32 balloon image.
                        gfrmMainForm.acDemarrageSauvegarde.Buttons.Item(0).Image = New Bitmap(My.Resources.disk_blue, 14, 14)
                        gfrmMainForm.acDemarrageSauvegarde.Show(gfrmMainForm, TurboDLL.General.Traduire("Faites une sauvegarde"), vbCrLf & TurboDLL.General.Traduire("Pensez à faire une sauvegarde manuelle."), "", My.Resources.disk_blue_32_32)
                        blnPremierAffichageAccueil = False
                    End If
            End Select

            ' The update date uses the same month/day/year layout and validation as the backup
            ' date above. Any other shape, including the "-1" sentinel, shows "no update made".
            strTab = Split(objRalreRexIni.LireINI("GENERAL", "DernMiseAJour", "-1"), "/", -1, CompareMethod.Text) 'MM/jj/AAAA
            If strTab.Length = 3 AndAlso IsNumeric(strTab(2)) AndAlso IsNumeric(strTab(1)) AndAlso IsNumeric(strTab(0)) Then

                dtDateMAJ = DateSerial(strTab(2), strTab(0), strTab(1))
                gfrmMainForm.meFrame2DemarrageSuiteEntreprise.Text = TurboDLL.General.Traduire("Dernière mise à jour effectuée le :") & " " & dtDateMAJ.ToShortDateString

            Else
                gfrmMainForm.meFrame2DemarrageSuiteEntreprise.Text = TurboDLL.General.Traduire("Aucune mise à jour effectuée.")
            End If

            If strNumVersionOriginal = "-1" OrElse strNumVersionOriginal = "" Then
                strNumVersionOriginal = "0"
            End If

            If General.gintActiverCofaceRating = 1 Then
                gfrmMainForm.nbgFrame2DemarrageServices.Visible = True
            Else
                gfrmMainForm.nbgFrame2DemarrageServices.Visible = False
            End If

            ' The update button, the maintenance button and the update link stay hidden until the
            ' tick handler decides from server data whether to show them.
            gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.ContentVisible = False
            gfrmMainForm.lciFrame2DemarrageInterventionBouttonTurboMaintenance.ContentVisible = False
            gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseLienMAJ.ContentVisible = False

            ' This "connecting" text stays until the tick handler replaces it with success or
            ' failure text.
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Connexion en cours..."), Nothing, Nothing, True, False)

            ' Clears the bank messages and the intervention text so nothing from an earlier
            ' display remains while the new data loads.
            gfrmMainForm.rtbFrame2DemarrageMessagesBanque.Text = ""
            gfrmMainForm.meFrame2DemarrageIntervention.Text = ""

        Catch ex As Exception
            ' The inner Try swallows any failure of the status bar itself, so an error here never
            ' escapes the startup pass.
            Try
                StatusBar.StatusBarChangerTexte(ex.Message, Brushes.Red, Nothing, False, False)
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Entry point of the background thread. It touches no controls and only raises the flag that
    ''' the UI-side timer waits for.
    ''' </summary>
    Private Sub AccueilCreerXML()
        Dim bln_reussite As Boolean = False 'Signature
        Dim blnMAJBanclaires As Boolean = False 'MAJBanClaire
        Dim blnMAJCorrespondancesSEPA As Boolean = False 'MAJBanClaire

        ' The three Boolean locals passed here are not read afterwards. The tick handler repeats
        ' this call and checks its own flags.
        TurboDLL.Acceuil.recupAccueilXml(bln_reussite, blnMAJBanclaires, blnMAJCorrespondancesSEPA)

        blnDemarreTimerAccueil = True
    End Sub

#End Region

#Region "Accueil_30 / DemarrageSuiteEntreprise_Syn"

    ''' <summary>
    ''' Fetches the update list for this serial number, stores it as Liste_MAJ.XML, and starts
    ''' IxroZo.exe /TELECH_DONNEES for the first .ACCDB entry that General.ControleMAJ accepts.
    ''' Every exception is swallowed, so a network or parse failure just means nothing is started.
    ''' </summary>
    Private Sub AccueilTelechargerDonneesSilent()
        Try
            Dim strListeMAJ As String

            ' 1) On récupère la liste des MAJ
            ' 2) On lance le téléchargement de sa dernière version
            strListeMAJ = Internet.OpenUrl(General.gstrServeurTurboUpdate & "liste_maj.php?numero_serie=" & TurboDLL.GestionFichierXML.ConfigXMLSe.NUM_SERIE)
            ' The old file is deleted first, so the parse below always reads this call's response
            ' and never a leftover list.
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Liste_MAJ.XML") Then
                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\Liste_MAJ.XML")
            End If
            If Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Liste_MAJ.XML") Then
                Dim writer As StreamWriter = System.IO.File.CreateText(IO.Path.Combine(My.Application.Info.DirectoryPath, "Liste_MAJ.XML"))
                writer.Write(strListeMAJ)
                writer.Flush()
                writer.Close()
            End If

            Dim dtsListeMAJ As DataSet

            dtsListeMAJ = New DataSet
            ' On récupére le fichier sous forme xml
            Dim xrsListeMAJ As New System.Xml.XmlReaderSettings
            ' With DTDs prohibited and no resolver, the downloaded XML cannot pull in external
            ' entities or files while the DataSet reads it.
            xrsListeMAJ.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            xrsListeMAJ.XmlResolver = Nothing
            Using xrListeMAJ As System.Xml.XmlReader = System.Xml.XmlReader.Create(IO.Path.Combine(My.Application.Info.DirectoryPath, "Liste_MAJ.XML"), xrsListeMAJ)
                dtsListeMAJ.ReadXml(xrListeMAJ)
            End Using

            ' Only the first table is scanned, one row per available update.
            If dtsListeMAJ.Tables.Count > 0 Then
                For inti As Integer = 0 To dtsListeMAJ.Tables(0).Rows.Count - 1
                    'Si on trouve une MAJ PSYS alors on lance le téléchargement
                    If UCase(System.IO.Path.GetExtension(dtsListeMAJ.Tables(0).Rows(inti)("Nom"))) = ".ACCDB" Then
                        With dtsListeMAJ.Tables(0).Rows(inti)
                            If General.ControleMAJ(dtsListeMAJ.Tables(0).Rows(inti)("Nom"), dtsListeMAJ.Tables(0).Rows(inti)("Version"), dtsListeMAJ.Tables(0).Rows(inti)("Date_Modification")) Then
                                If System.IO.File.Exists(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe")) Then
                                    ' The executable path is quoted so spaces in the install
                                    ' directory survive. Passing Wait = False returns immediately,
                                    ' without waiting for the updater to finish.
                                    Shell("""" & Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe") & """" & " /TELECH_DONNEES", AppWinStyle.NormalFocus, False, -1)
                                End If
                                ' Ends the loop once an update is accepted, so the updater starts
                                ' at most once per call, even when IxroZo.exe is not present.
                                Exit For
                            End If
                        End With
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region

#Region "message popup de l'acceuil"

    ''' <summary>
    ''' Savoir si le message a déjà été lu par l'utilisateur
    ''' </summary>
    ''' <param name="msgAcceuil"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsMessageDejaLu(ByVal msgAcceuil As FormMessagePopup.PopupAcceuil) As Boolean
        ' With no history file yet, every message counts as unread.
        If Not File.Exists(My.Application.Info.DirectoryPath & "\Messages_lus.txt") Then
            Return False
        End If

        Dim sha1 As New SHA1Managed
        ' The key is the SHA-1 of the UTF-8 bytes of title and message joined with no separator,
        ' stored as Base64 (28 characters for the 20-byte hash), one key per line of
        ' Messages_lus.txt.
        Dim bytes() As Byte = sha1.ComputeHash(New IO.MemoryStream(New System.Text.UTF8Encoding().GetBytes(msgAcceuil.Titre & msgAcceuil.Message)))
        Dim sBase64 As String = Convert.ToBase64String(bytes)

        ' Verifier que le message n'a pas déjà été lu
        Using sr As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Messages_lus.txt")
            While Not sr.EndOfStream
                ' Each line is trimmed before the comparison, so trailing spaces or a stray
                ' carriage return still match.
                If sr.ReadLine().Trim() = sBase64 Then
                    Return True
                End If
            End While
        End Using

        Return False
    End Function

    ''' <summary>
    ''' Shows the unread popups in order, one modal dialog at a time. The dialog result decides
    ''' whether the next step moves forward, shows a read message anyway, or goes back one message.
    ''' </summary>
    Private Sub ShowPopup(Optional ByVal blnForcerAffichageDejalus As Boolean = False)
        For intI As Integer = 0 To lstMsgAcceuil.Count - 1
            Dim msgAcceuil As FormMessagePopup.PopupAcceuil = lstMsgAcceuil(intI)

            ' Si le message a déjà été lu, on n'affiche rien
            If IsMessageDejaLu(msgAcceuil) AndAlso Not blnForcerAffichageDejalus Then
            Else
                ' The force flag covers a single popup: it is cleared as soon as one is shown, and
                ' only a Yes or No answer sets it again.
                blnForcerAffichageDejalus = False
                ' The dialog receives its 1-based position and the total count, e.g. "2 of 5".
                Dim frmPopup As New FormMessagePopup(msgAcceuil, lstMsgAcceuil.IndexOf(msgAcceuil) + 1, lstMsgAcceuil.Count)

                Dim res As DialogResult = frmPopup.ShowDialog()
                Select Case res
                    Case DialogResult.Yes
                        blnForcerAffichageDejalus = True ' Forcer l'affichage des messages lus suivant
                    Case DialogResult.No
                        ' Combined with the loop's own +1, this steps back one message. At intI =
                        ' 3, the loop resumes at 2, which was the popup shown before this one, and
                        ' displays it even if already read.
                        intI -= 2
                        blnForcerAffichageDejalus = True ' Annulation du précédent, reafficher pareil
                    Case Else
                        ' Passer au suivant
                End Select
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Runs on each timer tick but only does work once per raise of blnDemarreTimerAccueil. It
    ''' reads accueil.XML, checks the signature, then handles each table by name; any failure ends
    ''' with the red "update information failed" status text.
    ''' </summary>
    Private Sub TimerAccueil_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerAccueil.Tick
        If Not blnDemarreTimerAccueil Then
            Exit Sub
        End If

        Dim objRalreRexIni As New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))

        'RECUPERATION NUMERO SERIE
        Dim strNumSerie As String = GestionFichierXML.ConfigXMLSe.NUM_SERIE

        Dim strMAJInstalle As String
        Dim strNBEssaisMAJ As String
        ' The flag is cleared before any work, so a slow or failing pass is not repeated on the
        ' next tick.
        blnDemarreTimerAccueil = False

        ' InstallationMAJ and NBEssaisMAJ decide below between the silent automatic update and
        ' showing the update button.
        strMAJInstalle = objRalreRexIni.LireINI("GENERAL", "InstallationMAJ", "-1")
        strNBEssaisMAJ = objRalreRexIni.LireINI("GENERAL", "NBEssaisMAJ", "-1")

        Try
            Dim dtsAcceuil As DataSet
            dtsAcceuil = New DataSet
            Dim xrsAcceuil As New System.Xml.XmlReaderSettings
            xrsAcceuil.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            xrsAcceuil.XmlResolver = Nothing
            ' accueil.XML is read from the application directory with the same DTD and resolver
            ' restrictions as the update list.
            Using xrAcceuil As System.Xml.XmlReader = System.Xml.XmlReader.Create(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "accueil.XML"), xrsAcceuil)
                dtsAcceuil.ReadXml(xrAcceuil)
            End Using


            ' On va vérifier les message popup de l'acceuil
            Dim bln_reussite As Boolean = False 'Signature
            Dim blnMAJBanclaires As Boolean = False ' MAJ Banque
            Dim blnMAJCorrespondancesSEPA As Boolean = False ' MAJ Correspondance SEPA


            ' This second call supplies the signature result and the two update flags. Nothing
            ' from the DataSet is applied until the signature has passed.
            TurboDLL.Acceuil.recupAccueilXml(bln_reussite, blnMAJBanclaires, blnMAJCorrespondancesSEPA)

            ' Si la signature falot => cela veut dire que le contenu a été modifié donc on n'execute rien
            If Not bln_reussite Then
                ' The throw jumps straight to the outer Catch, so a bad signature leaves every
                ' control as the first pass set it, apart from the red failure status.
                Throw New Exception("Signature Accueil XML incorrecte")
            End If

            If blnMAJCorrespondancesSEPA OrElse blnMAJBanclaires Then
                ' Runs only when at least one of the two update flags is set, and receives both
                ' flags.
                Transmission.TransmissionDeclencherMAJBenefVersSEPA(blnMAJBanclaires, blnMAJCorrespondancesSEPA)
            End If

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Connexion réussie."), System.Drawing.Brushes.Black, Nothing, False, False)

            If dtsAcceuil.Tables.Count > 0 Then
                ' A new list replaces any popups from an earlier pass, so a refresh never shows
                ' the same popup twice.
                lstMsgAcceuil = New List(Of FormMessagePopup.PopupAcceuil)

                ' Tables are handled in document order; a name that matches no Case is ignored.
                For Each dtt As DataTable In dtsAcceuil.Tables
                    Select Case dtt.TableName
                        Case "ACCUEIL"
                            For Each dr As DataRow In dtt.Rows
                                ' An ERREUR column means the server could not build the data;
                                ' NB_VALNOTRA is then not applied for any row.
                                If dtt.Columns.Contains("ERREUR") Then
                                    StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("La récupération des informations de mise à jour a échoué"), Brushes.Red, Nothing, False, False)
                                Else

                                    ' Under TransformeCStr, a null value is assumed to come back
                                    ' as a string that fails IsNumeric, so no update is run for
                                    ' it.
                                    Dim strNbValnotra As String = TurboDLL.General.TransformeCStr(dr.Item("NB_VALNOTRA"), False, True)
                                    If IsNumeric(strNbValnotra) Then
                                        ' CDbl parses with the current culture, and the invariant
                                        ' ToString always writes a period. For example, "2,5" on a
                                        ' French system becomes 2.5 in the SQL text, and only a
                                        ' number reaches the statement.
                                        Call TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET NB_VALNOTRA_MAX = " & CDbl(strNbValnotra).ToString(System.Globalization.CultureInfo.InvariantCulture), TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD, True, Nothing, True, -1, Nothing)
                                    End If

                                End If
                            Next

                        Case "TURBOUPDATE"
                            If sbListeMAJ Is Nothing Then
                                sbListeMAJ = New System.Text.StringBuilder
                            End If
                            ' The builder lives at module level, so it is emptied here; otherwise
                            ' notes from an earlier pass would pile up.
                            sbListeMAJ.Remove(0, sbListeMAJ.Length)

                            For Each dr As DataRow In dtt.Rows
                                ' A row counts if either VERSION or EVOLUTIONS has text. Each
                                ' entry reads "Version X", a blank line, then the change notes.
                                If Trim(dr.Item("VERSION")) <> "" OrElse Trim(dr.Item("EVOLUTIONS")) <> "" Then
                                    sbListeMAJ.Append("Version " & dr.Item("VERSION").ToString & vbCrLf & vbCrLf & dr.Item("EVOLUTIONS").ToString & vbCrLf)
                                End If
                            Next
                            ' 1) Si sbListeMAJ est vide, alors aucune MAJ, alors on ne cache pas TurboUpdate
                            If sbListeMAJ.Length = 0 Then
                                ' On vérifie que IxroZo.exe soit bien présent dans le répertoire StartupPath
                                If System.IO.File.Exists(IO.Path.Combine(Application.StartupPath, "IxroZo.exe")) Then
                                    ' An empty list means no pending update. The text then depends
                                    ' only on whether IxroZo.exe exists in the startup directory.
                                    gfrmMainForm.meFrame2DemarrageSuiteEntreprise.Text = TurboDLL.General.Traduire("Votre version est à jour")
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.ContentVisible = False
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseLienMAJ.ContentVisible = False
                                Else
                                    gfrmMainForm.meFrame2DemarrageSuiteEntreprise.Text = TurboDLL.General.Traduire("Le module de mise à jour n'a pas été trouvé (IxroZo.exe). Veuillez contacter votre banque afin de résoudre cette anomalie.")
                                    gfrmMainForm.meFrame2DemarrageSuiteEntreprise.ForeColor = Color.Red
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.ContentVisible = False
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseLienMAJ.ContentVisible = False
                                End If
                                ' When no program update is pending, the silent data download is
                                ' tried once per session, whether or not IxroZo.exe was found
                                ' above.
                                If Not blnMAJAutoLancee Then
                                    AccueilTelechargerDonneesSilent()
                                    blnMAJAutoLancee = True
                                End If
                            ElseIf Not sbListeMAJ.Equals(Nothing) Then
                                ' 2) Si y'a une MAJ : 
                                '   2-a) si la mise à jour automatique est activé alors on ne fait rien
                                '   2-b) Sinon, si la mise à jour automatique n'est pas active, alors on affiche le bouton de mise à jour

                                ' 2-a) si la mise à jour automatique est activé alors on ne fait rien
                                '   les versions sont silent
                                ' Il va y voir que si le nombre d'essai est inférieur ou égale à 5
                                If gstrMAJAutoBPeuro = "1" AndAlso strMAJInstalle <> "1" AndAlso IsNumeric(strNBEssaisMAJ) AndAlso strNBEssaisMAJ <= 5 Then
                                    gfrmMainForm.meFrame2DemarrageSuiteEntreprise.Text = TurboDLL.General.Traduire("Votre version est à jour")
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.ContentVisible = False
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseLienMAJ.ContentVisible = False
                                    ' 2-a) si le logicle IxroZo.exe n'est pas déjà lancé
                                    If Not DetectionProcess("IxroZo") AndAlso Not blnMAJAutoLancee AndAlso System.IO.File.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe")) Then
                                        blnMAJAutoLancee = True
                                        Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe /SILENT"), AppWinStyle.MinimizedFocus, False, -1)
                                    End If
                                Else
                                    ' The manual path: show the button and the link. The wording
                                    ' differs only when automatic updates are on and
                                    ' InstallationMAJ says the download is done.
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate.ContentVisible = True
                                    gfrmMainForm.lciFrame2DemarrageSuiteEntrepriseLienMAJ.ContentVisible = True
                                    If gstrMAJAutoBPeuro = "1" AndAlso strMAJInstalle = "1" Then
                                        gfrmMainForm.meFrame2DemarrageSuiteEntreprise.Text = TurboDLL.General.Traduire("Téléchargement terminé, veuillez cliquer sur le bouton") & " """ & TurboDLL.General.Traduire("Mise à jour") & """ " & TurboDLL.General.Traduire("pour mettre à jour le logiciel :") & " "
                                    Else
                                        gfrmMainForm.meFrame2DemarrageSuiteEntreprise.Text = TurboDLL.General.Traduire("Veuillez cliquer sur le bouton") & " """ & TurboDLL.General.Traduire("Mise à jour") & """ " & TurboDLL.General.Traduire("pour mettre à jour le logiciel :") & " "
                                    End If
                                End If
                            End If

                        Case "INFORMATION"
                            Dim strLigne As String = ""
                            Dim strLigneRTF As String = ""
                            gfrmMainForm.rtbFrame2DemarrageMessagesBanque.Text = ""
                            ' The RTF is built by hand; \fs17 is in half-points, so 8.5 pt.
                            ' Message text goes in as is but for its letters outside ASCII, so
                            ' backslashes and braces in it act as RTF control words.
                            strLigneRTF = "{\rtf1\ansi\fs17 "
                            For Each dr As DataRow In dtt.Rows
                                ' A blank MESSAGE in any row hides the whole messages group and
                                ' ends the loop. The RTF is still closed and assigned from the
                                ' rows read before it.
                                If Trim(dr.Item("MESSAGE")) = "" Then
                                    gfrmMainForm.nbcFrame2Demarrage.Groups.Item(gfrmMainForm.nbgFrame2DemarrageMessages.Name).Visible = False
                                    gfrmMainForm.lciFrame2DemarrageMessagesBanqueRTB.ContentVisible = False
                                    Exit For
                                Else
                                    gfrmMainForm.nbcFrame2Demarrage.Groups.Item(gfrmMainForm.nbgFrame2DemarrageMessages.Name).Visible = True
                                    gfrmMainForm.lciFrame2DemarrageMessagesBanqueRTB.ContentVisible = True
                                End If

                                ' Line breaks become RTF paragraph marks, letters outside ASCII \uN? (RTF is 7-bit).
                                dr.Item("MESSAGE") = String.Concat(Replace(dr.Item("MESSAGE"), vbCrLf, " \par ").Select(Function(c) If(AscW(c) > 127, "\u" & AscW(c) & "?", c)))

                                ' Rows with any other TYPE_MESSAGE add nothing but the blank
                                ' paragraph below.
                                If dr.Item("TYPE_MESSAGE").ToString = "message" Then
                                    strLigneRTF &= dr.Item("MESSAGE").ToString & " \par "

                                ElseIf dr.Item("TYPE_MESSAGE").ToString = "alerte" Then
                                    ' The color table is inserted inline. \cf1 selects its first
                                    ' entry, red, and \cf0 returns to the default color before the
                                    ' paragraph ends.
                                    strLigneRTF &= "{\colortbl ;\red255\green0\blue0;}\cf1 " & dr.Item("MESSAGE").ToString & "\cf0\par"

                                End If
                                ' Adds an empty paragraph after each message to separate them.
                                strLigneRTF &= "\par "
                            Next

                            strLigneRTF &= "}"

                            ' Assigning Rtf rather than Text makes the control parse the control
                            ' words built above.
                            gfrmMainForm.rtbFrame2DemarrageMessagesBanque.Rtf = strLigneRTF

                        Case "INFORMATION_CONTACT"
                            Dim strNomBanque As String = ""
                            Dim strTelBanque As String = ""
                            Dim strEmail As String = ""
                            Dim strTexte As String = ""

                            gfrmMainForm.rtbFrame2DemarrageContacterBanque.Text = ""

                            ' Each row overwrites the four values, so only the last row reaches
                            ' the labels.
                            For Each dr As DataRow In dtt.Rows
                                ' The replacements strip fixed RTF and label fragments from the
                                ' fields, leaving plain values for the labels.
                                strNomBanque = Replace(Replace(dr.Item("BANQUE").ToString, "\b\fs20", ""), "\b0\fs17", "")

                                strTelBanque = Replace(dr.Item("TEL").ToString, "\b Pour nous contacter : \par\fs9\par\fs17  - Tél : \b0 ", "")
                                strEmail = Replace(dr.Item("EMAIL").ToString, "\b  - Email : \b0", "")
                                strTexte = dr.Item("TEXTE").ToString
                            Next

                            gfrmMainForm.lblFrame2DemarrageContacterBanqueNomBanque.Text = strNomBanque
                            gfrmMainForm.lblFrame2DemarrageContacterBanqueTelBanque.Text = strTelBanque
                            gfrmMainForm.hleFrame2DemarrageContacterBanqueEmail.Text = strEmail
                            gfrmMainForm.rtbFrame2DemarrageContacterBanque.Text = strTexte

                        Case "TURBOMAINTENANCE"
                            For Each dr As DataRow In dtt.Rows
                                Dim intTurboMaintenanceNumBoutton As Integer

                                ' Afficher ou cacher le boutton
                                gfrmMainForm.lciFrame2DemarrageInterventionBouttonTurboMaintenance.ContentVisible = dr.Item("BOUTON")

                                ' Message
                                gfrmMainForm.meFrame2DemarrageIntervention.Text = TurboDLL.General.Traduire(Replace(dr.Item("STATUT").ToString, "TurboMaintenance", """Maintenance"""))

                                If General.gintActiverCofaceRating = 1 Then
                                    intTurboMaintenanceNumBoutton = 85
                                Else
                                    intTurboMaintenanceNumBoutton = 0
                                End If

                                ' A partir de là, on s'occupe de savoir si c'est inclut ou pas dans le menu Demarrage => Intervention
                                ' Est-ce que le souhaite de l'utilisateur est d'avoir le sous menu "Intervention" ?
                                If Not IsNothing(dr.Item("INTERVENTION")) AndAlso Not CBool(dr.Item("INTERVENTION")) Then
                                    ' Non => On le cache du menu (si ce n'est pas déjà le cas)
                                    If CInt(gfrmMainForm.nbgFrame2DemarrageIntervention.Tag) = 0 Then
                                        gfrmMainForm.nbcFrame2Demarrage.Groups.Item(gfrmMainForm.nbgFrame2DemarrageIntervention.Name).Visible = False

                                        gfrmMainForm.nbgFrame2DemarrageIntervention.Tag = 1
                                    End If
                                Else
                                    ' Oui
                                    If Not IsNothing(gfrmMainForm.nbgFrame2DemarrageIntervention.Tag) AndAlso DirectCast(gfrmMainForm.nbgFrame2DemarrageIntervention.Tag, Integer) = 1 Then
                                        gfrmMainForm.nbcFrame2Demarrage.Groups.Item(gfrmMainForm.nbgFrame2DemarrageIntervention.Name).Visible = True
                                        gfrmMainForm.nbgFrame2DemarrageIntervention.Visible = True
                                        gfrmMainForm.nbgFrame2DemarrageIntervention.Tag = 0
                                    End If

                                End If
                            Next

                        Case "NUMERO_SERIE"
                            For Each dr As DataRow In dtt.Rows
                                ' On verifie que le numero série retourné par le webservice est bien différent de celui en mémoire
                                ' Ceci est obligatoire car on ne peut pas gérer en AttachEvent (Stop)
                                ' L'objectif de ce controle est d'eviter la lecture/écriture continue dans le fichier Xml et éviter le stop de l'event
                                If StrComp(strNumSerie, dr.Item("NUMERO"), CompareMethod.Text) <> 0 Then
                                    ' An empty number, or one that General.Controle_Numero_serie
                                    ' rejects, keeps the current serial.
                                    If dr.Item("NUMERO").ToString <> "" AndAlso General.Controle_Numero_serie(dr.Item("NUMERO")) Then
                                        ' Numéro série bon => accés autorisé
                                        ' Affectation du nouveau numéro de série dans la variable public 
                                        ' Ainsi, cette variable est disponible partout dans l'applicaiton
                                        TurboDLL.GestionFichierXML.ConfigXMLSe.NUM_SERIE = dr.Item("NUMERO")

                                        ' Sauvegarde du nouveau numéro de série dans le fichier Xml
                                        TurboDLL.GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)

                                        If TurboDLL.GestionFichierXML.ConfigXMLSe.NUM_SERIE <> strNumSerie Then
                                            Dim str_chemin As String = Path.GetDirectoryName(Application.ExecutablePath) & "\RalreRex.ini"
                                            Dim objRalreRexIni2 As New GestionFichierIni(str_chemin)
                                            ' Records the serial change in RalreRex.ini before
                                            ' General.UpdateNumeroSerie runs.
                                            objRalreRexIni2.EcrireINI("GENERAL", "CHGT_NUMERO_SERIE", True)

                                            ' Réinit majUniqueNumSerieEtContrat
                                            General.UpdateNumeroSerie()
                                        End If
                                    End If
                                End If

                                ' This check runs for every row, whether or not the serial
                                ' changed. A DESACTIVE value of "OUI", in any case, shows message
                                ' 8151 and closes the main form without the usual closing
                                ' question.
                                If dtt.Columns.Contains("DESACTIVE") AndAlso UCase(dr.Item("DESACTIVE").ToString()) = "OUI" Then
                                    Alerte1.AlerteAfficherMessage(8151, "", "", "")
                                    General.gblnPoserQuestionFermetureApplication = False
                                    gfrmMainForm.Close()
                                End If
                            Next

                        Case "POPUP"
                            ' Récupétation des informations du popup (* = obligatoire)
                            ' Titre* => dans <TITRE>
                            ' Message* => dans <CONTENU>
                            ' Date d'expiration* (valable jusqu'à J+X ou certaine date seulement) => Dans <DATE_FIN>

                            ' Type* de popup : <TYPE>
                            '           * message => porte point d'exclamation (!) info en bleu
                            '           * warning => porte une croix rouge (X) classique
                            '           * alerte => porte un triangle bordeaux avec point d'exclamation blanc

                            Dim intType As Integer
                            For Each dr As DataRow In dtt.Rows
                                ' Any TYPE other than the three known values falls back to 1, the
                                ' plain message style.
                                intType = 1
                                Select Case TurboDLL.General.TransformeCStr(dr.Item("TYPE"), False, True)
                                    Case "message"
                                        intType = 1
                                    Case "warning"
                                        intType = 2
                                    Case "alerte"
                                        intType = 3
                                End Select

                                ' Each popup keeps its title, content, type and end date as
                                ' converted by the TurboDLL helpers, in the order the rows appear.
                                lstMsgAcceuil.Add(New FormMessagePopup.PopupAcceuil(TurboDLL.General.TransformeCStr(dr.Item("TITRE"), False, True), TurboDLL.General.TransformeCStr(dr.Item("CONTENU"), False, True), intType, TurboDLL.General.TransformeCDateTime(dr.Item("DATE_FIN"))))
                            Next

                    End Select
                Next

                ' En mode asynchrone => BeginInvoke ; En mode synchrone => Invoke
                ' Voir http://www.codeproject.com/Articles/18580/The-Evolution-of-Asynchronous-Delegates-in-C

                gfrmMainForm.BeginInvoke(New ShowPopupDelegate(AddressOf ShowPopup))
            End If

        Catch ex As Exception
            Try
                ' The same red failure text covers every error of the pass, including a bad
                ' signature. The inner Try keeps a status bar failure from escaping the tick.
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("La récupération des informations de mise à jour a échoué"), Brushes.Red, Nothing, False, False)
            Catch

            End Try
        End Try
    End Sub


    ''' <summary>
    ''' Applies the current skin to any DevExpress SimpleButton whose visibility changes. TryCast
    ''' lets any other sender pass through untouched.
    ''' </summary>
    Friend Sub AccueilsbDemarrage_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim sbControl As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        If Not IsNothing(sbControl) Then
            sbControl.LookAndFeel.UseDefaultLookAndFeel = False
            sbControl.LookAndFeel.SetSkinStyle(General.gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel.ActiveSkinName)
        End If

    End Sub


    Friend Sub hleFrame2DemarrageLienDetailMAJ_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs)
        ' The notes are whatever the last TURBOUPDATE table produced, and stay empty if no tick
        ' has succeeded yet.
        Dim frmListeMaj As New FormListeMAJ(sbListeMAJ, "")
        frmListeMaj.ShowDialog()
    End Sub

    Friend Sub sbFrame2DemarrageSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clicking the main menu's first link for this item runs the same code as choosing it from
        ' the menu.
        gfrmMainForm.bbiMainMenuUtilitairesSauvegardeEtRestauration.PerformClick(gfrmMainForm.bbiMainMenuUtilitairesSauvegardeEtRestauration.Links(0))
    End Sub

    Friend Sub sbFrame2DemarrageTurboMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Triggers the main menu's maintenance item through its first link, just as the backup
        ' button does.
        gfrmMainForm.bbiMainMenuUtilitairesTurboMaintenance.PerformClick(gfrmMainForm.bbiMainMenuUtilitairesTurboMaintenance.Links(0))
    End Sub
    Friend Sub sbFrame2DemarrageTurboUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Triggers the main menu's update item through its first link, just as the backup button
        ' does.
        gfrmMainForm.bbiMainMenuUtilitairesTurboUpdate.PerformClick(gfrmMainForm.bbiMainMenuUtilitairesTurboUpdate.Links(0))
    End Sub

End Module
