' Handles the device side of the form: pairing a new phone, removing one, renaming it, managing
' validation services and their validators, switching the suite on or off, and a round-trip
' connection test against the TSS server. Pairing and removal hand the remote work to a background
' thread. Meanwhile the UI thread sits in a Sleep/DoEvents loop behind a wait form until a shared
' field changes: strOTA for pairing, blnThreadSuppressionSmartphoneEnCours for removal. Only after
' the worker returns does a handler write the SMARTPHONES table and the in-memory dtSmarphones
' table, so the database and the grid change together. Service edits go through
' FormRegleSmartphone and are followed by RemplirService, while blnPreventRefresh keeps the
' validator list still during a delete.
Imports System.IO
Imports System.Threading
Imports TurboDLL.AccesModules
Imports TurboDLL.badges
Imports TurboDLL.GestionLogs
Imports TurboDLL.GestionOTP
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Outillage
Imports TurboDLL.TSS
Imports TurboDLL.Security
Imports TurboDLL.Outlook
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.CryptageSignature
Imports TurboDLL.SQLHelper
Imports System.Text
Imports System.Xml.Serialization
Partial Public Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Pairs a new device for the focused profile. It refuses while a pairing is running, while any
    ''' device is WAITING, or when the licence cap is reached. Otherwise it asks for a device name,
    ''' starts AsynchActivationSmartphone and waits until strOTA leaves the marker. Nothing then
    ''' means failure; any other value is stored as the pairing code on a new WAITING row.
    ''' </summary>
    Private Sub SimpleButtonActiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim row As DataRow
        ' The marker string also works as a re-entry lock: DoEvents in the wait loop below can
        ' deliver a second click, and that click leaves here.
        If strOTA = "ActivationEnCours" Then Exit Sub
        ' on verifie qu'il ny a pas de phone en attente
        If SelectionTable(dtSmarphones, "STATE = '" & "WAITING" & "'", "").Length > 0 Then
            AlerteAfficherMessage(5931)
            Exit Sub
        End If

        ' on verifie qu'on n'a pas dépassé le nombre de licences
        Dim intNbSmartPhoneAutorisé As Integer
        ' The cap is read from the in-memory copy of AUTH_SEV2, field NB_VALNOTRA_MAX, and
        ' converted with TransformeCInt.
        intNbSmartPhoneAutorisé = TransformeCInt(TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.TSS_AUTH_SEV2, "NB_VALNOTRA_MAX"))

        ' A cap of zero or less turns the check off. Only OK rows count, and no WAITING row can
        ' exist at this point. Example: with a cap of 3 and three OK rows, the request stops here
        ' with message 89697 showing 3.
        If intNbSmartPhoneAutorisé > 0 AndAlso SelectionTable(dtSmarphones, "STATE = '" & "OK" & "'", "").Length >= intNbSmartPhoneAutorisé Then
            AlerteAfficherMessage(89697, CStr(intNbSmartPhoneAutorisé))
            Exit Sub
        End If

        ' Récuperation du nom de l'équippement
        Dim strNomEquipement As String = ""
        Using frmNomEquipement As New FormNomEquipement
            frmNomEquipement.ShowDialog()
            ' Cancelling, or giving a blank or whitespace-only name, ends the click before strOTA
            ' is set, so no worker starts.
            If frmNomEquipement.DialogResult <> System.Windows.Forms.DialogResult.OK OrElse frmNomEquipement.NomEquipement.Trim().Length = 0 Then
                Exit Sub
            Else
                strNomEquipement = frmNomEquipement.NomEquipement
            End If
        End Using

        ' Set before the worker starts so that the wait loop begins on the marker and only the
        ' worker's result can end it.
        strOTA = "ActivationEnCours"

        ' Either way a new thread object runs AsynchActivationSmartphone; a worker still running
        ' from earlier is aborted first.
        If ThreadActivationSmartphone.ThreadState = ThreadState.Running Then
            ThreadActivationSmartphone.Abort()
            ThreadActivationSmartphone = New System.Threading.Thread(AddressOf AsynchActivationSmartphone)
            ThreadActivationSmartphone.Start()
        Else
            ThreadActivationSmartphone = New System.Threading.Thread(AddressOf AsynchActivationSmartphone)
            ThreadActivationSmartphone.Start()
        End If

        ' Shown modeless with Show(Me) so that this method keeps control for the loop; it is
        ' closed by hand once the loop ends.
        Dim FormAttenteInfinieUtilisateur As New FormAttenteInfinieUtilisateur
        FormAttenteInfinieUtilisateur.Text = ""
        FormAttenteInfinieUtilisateur.Texte1 = "Association en cours"
        FormAttenteInfinieUtilisateur.Show(Me)

        ' The UI thread waits here, polling every 100 ms with DoEvents so the wait form keeps
        ' painting. The loop ends only when strOTA leaves the marker value, which this method does
        ' not change during the wait. Other handlers can run while it waits; this button's leaves
        ' at once while the marker is set.
        Do While strOTA = "ActivationEnCours"
            Thread.Sleep(100)
            Application.DoEvents()
        Loop

        FormAttenteInfinieUtilisateur.Close()

        ' Nothing from the worker means the pairing failed: message 89695 is shown and nothing is
        ' logged or written.
        If strOTA Is Nothing Then
            AlerteAfficherMessage(89695)
            Exit Sub
        Else
            GestionLog.InsertLog("TSS", CodeActionLog.Modification, TypeElementLog.Service, "", True, , True, , , Traduire("Création de l'association") & " '" & strOTA & "'", True, , )
            Dim strSqlrequete As String = "INSERT INTO SMARTPHONES (PROFIL_SE, STATE, OTP, COMMENTAIRE) VALUES ('{0}','{1}','{2}','{3}')"
            ' Profile and device name both pass through CleanSqlArgument; the row starts as
            ' WAITING with the code the worker returned.
            Dim strSQL As String = String.Format(strSqlrequete, CleanSqlArgument(GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE"), True), "WAITING", strOTA, CleanSqlArgument(strNomEquipement, True))

            ExecuterRequete(strSQL, ModuleTSS.BDD, True)

            row = dtSmarphones.NewRow

            ' The first ID in descending order, the largest one, is taken as the new row's key, so
            ' the grid row and the database row share the same ID.
            Dim strId = RecupererDonneeChamp(ModuleTSS.BDD, "SMARTPHONES", "ID", "", "ID DESC").ToString
            row("ID") = strId
            row("STATE") = "WAITING"
            ' ETAT 1 with the text En attente mirrors STATE WAITING for the grid's columns; the
            ' row is added to dtSmarphones directly and the view refreshed.
            row("ETAT") = 1
            row("ETAT_LITERAL") = "En attente"
            row("PROFIL_SE") = GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE")
            row("OTP") = strOTA
            row("COMMENTAIRE") = strNomEquipement
            dtSmarphones.Rows.Add(row)
            GridViewSmartphone.RefreshData()

            ' The follow-up updates run in a fixed order, all keyed by the new ID: profile state,
            ' activation note, pairing code, waiting note, then the WAITING state.
            UpdateStateUser(GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE"))
            UpdateInfoSmartphoneCourant("Activation du smartphone", strId)

            UpdateOtpSmartphoneCourant(strOTA, strId)

            UpdateInfoSmartphoneCourant("En attente de validation", strId)
            UpdateStateSmartphoneCourant("WAITING", strId)
        End If
    End Sub
    ''' <summary>
    ''' Builds the instruction mail for the focused profile's address. The mail carries a download
    ''' link picked by gintLogoPackage and tells the user to ask the administrator for the pairing
    ''' code, then it is handed to EMail.Generer.
    ''' </summary>
    Private Sub GenererMail()
        Dim strLienDlPhone As String = "http://valnotra.editeur.example/applisem"
        ' Values 1 to 13 each pick their own link; 0, 14, 15 and any other value keep the default
        ' link the declaration already set.
        Select Case gintLogoPackage
            Case 0
                strLienDlPhone = "http://valnotra.editeur.example/applisem"
            Case 1
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-01"
            Case 2
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-02"
            Case 3
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-03"
            Case 4
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-04"
            Case 5
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-05"
            Case 6
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-06"
            Case 7
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-07"
            Case 8
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-08"
            Case 9
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-09"
            Case 10
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-10"
            Case 11
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-11"
            Case 12
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-12"
            Case 13
                strLienDlPhone = "http://valnotra.editeur.example/applisem/client-13"
            Case 14
                strLienDlPhone = "http://valnotra.editeur.example/applisem"
            Case 15
                strLienDlPhone = "http://valnotra.editeur.example/applisem"
            Case Else
                strLienDlPhone = "http://valnotra.editeur.example/applisem"
        End Select

        Dim objEmail As New EMail(True)

        objEmail.Destinataire = GridViewProfil.GetFocusedRowCellDisplayText("ADRESSEMAIL")
        objEmail.Sujet = gstrNomProduit & " : Instructions d'activation de votre Smartphone"
        objEmail.BodyTexte = "Bonjour," & vbCrLf & vbCrLf & _
            "Vous pouvez télécharger votre application " & gstrNomProduitValnotra & " en cliquant sur le lien suivant : " & strLienDlPhone & vbCrLf & _
            "Lors du lancement de " & gstrNomProduitValnotra & " un code d'appairage vous sera demandé, pour l'obtenir contactez l'administrateur de votre " & gstrNomProduit & "." & vbCrLf & vbCrLf & _
             "Cordialement,"

        objEmail.Generer()

    End Sub

    ''' <summary>
    ''' Runs on ThreadSuppressionSmartphone. The result is stored before the busy flag is cleared,
    ''' so the click handler's loop, which stops on the flag, always reads a finished result.
    ''' </summary>
    Private Sub AsynchSuppressionSmartphone()
        ' The OTP comes from the focused row when the worker starts, right after the click has
        ' read the same row's ID, so a focus change during the wait does not matter.
        blnSuppressionSmartphoneOK = SuppressionSmartphone(GridViewSmartphone.GetFocusedRowCellValue("OTP"))
        blnThreadSuppressionSmartphoneEnCours = False
    End Sub

    ''' <summary>
    ''' Removes the focused device after confirmation 6969, which shows its name. The remote removal
    ''' runs on the worker while the UI thread waits. Only on success are the grid row and the
    ''' SMARTPHONES row deleted and the profile state refreshed; on failure message 89695 is shown.
    ''' </summary>
    Private Sub SimpleButtonSuppr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSuppr.Click
        If GridViewSmartphone.FocusedRowHandle >= 0 Then
            If AlerteAfficherMessage(6969, GridViewSmartphone.GetFocusedRowCellValue("COMMENTAIRE")) = MsgBoxResult.Yes Then
                ' The ID is read before the wait so the later deletes target the device that was
                ' confirmed.
                Dim strId = GridViewSmartphone.GetFocusedRowCellValue("ID").ToString
                If ThreadSuppressionSmartphone.ThreadState = ThreadState.Running Then
                    ThreadSuppressionSmartphone.Abort()
                    ThreadSuppressionSmartphone = New System.Threading.Thread(AddressOf AsynchSuppressionSmartphone)
                    ' The busy flag is raised before Start; if it were raised after, a quick
                    ' worker could clear it first and the loop would never end.
                    blnThreadSuppressionSmartphoneEnCours = True
                    ThreadSuppressionSmartphone.Start()
                Else
                    ThreadSuppressionSmartphone = New System.Threading.Thread(AddressOf AsynchSuppressionSmartphone)
                    blnThreadSuppressionSmartphoneEnCours = True
                    ThreadSuppressionSmartphone.Start()
                End If

                Dim FormAttenteInfinieUtilisateur As New FormAttenteInfinieUtilisateur
                FormAttenteInfinieUtilisateur.Text = ""
                FormAttenteInfinieUtilisateur.Texte1 = "Suppression en cours"
                FormAttenteInfinieUtilisateur.Show(Me)

                Do While blnThreadSuppressionSmartphoneEnCours
                    Thread.Sleep(100)
                    Application.DoEvents()
                Loop

                FormAttenteInfinieUtilisateur.Close()

                If blnSuppressionSmartphoneOK Then
                    ' strId goes unquoted into the filter and the DELETE, so both rely on ID being
                    ' numeric.
                    Dim monDrx As DataRow() = dtSmarphones.Select("ID =" & strId)
                    ' The database DELETE runs only when the row was found locally, but
                    ' UpdateStateUser runs on every success.
                    If monDrx.Length > 0 Then
                        dtSmarphones.Rows.Remove(monDrx(0))
                        GridViewSmartphone.RefreshData()

                        ExecuterRequete("DELETE FROM SMARTPHONES WHERE ID= " & strId, ModuleTSS.BDD, True)

                    End If

                    UpdateStateUser(GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE"))
                Else
                    AlerteAfficherMessage(89695)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' SimpleButtonSuppr is enabled only while the device grid has focus, and entering the profile
    ''' grid disables it, so the button acts on the device grid's focused row.
    ''' </summary>
    Private Sub GridControlSmartphone_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlSmartphone.Enter
        SimpleButtonSuppr.Enabled = True
    End Sub

    Private Sub GridControlProfil_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlProfil.Enter
        SimpleButtonSuppr.Enabled = False
    End Sub

    ''' <summary>
    ''' Creates a service through FormRegleSmartphone opened with no ID; RemplirService runs
    ''' whatever the dialog result, so a cancel also reloads the list.
    ''' </summary>
    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        Using frm As New FormRegleSmartphone
            frm.ShowDialog()
        End Using
        RemplirService()
    End Sub

    ''' <summary>
    ''' Fills ListBoxValideur with PROFIL_SE from every dtValideurs row whose ID_SERVICE matches the
    ''' focused service. It does nothing while blnPreventRefresh is set and empties the list when no
    ''' row is focused or dtValideurs is Nothing. Other handlers call it with Nothing arguments,
    ''' which it accepts because it reads neither.
    ''' </summary>
    Private Sub GridViewServices_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewServices.FocusedRowChanged
        If blnPreventRefresh Then Exit Sub

        If GridViewServices.FocusedRowHandle >= 0 AndAlso dtValideurs IsNot Nothing Then
            ListBoxValideur.Items.Clear()
            ' Any error in the lookup is caught and ignored, leaving the list as far as it got.
            Try

                ' ID_SERVICE is joined without quotes, so the filter expects a numeric column.
                For Each dr As DataRow In SelectionTable(dtValideurs, "ID_SERVICE = " & GridViewServices.GetFocusedDataRow("ID_SERVICE").ToString(), "")
                    ListBoxValideur.Items().Add(dr("PROFIL_SE").ToString)
                Next


            Catch ex As Exception
            End Try

        Else

            ListBoxValideur.Items.Clear()

        End If
        ListBoxValideur.Refresh()
    End Sub

    ''' <summary>
    ''' Edits the focused service, passing its ID_SERVICE as text. Afterwards the list is reloaded
    ''' and the focus handler is called by hand, so the validators shown match the reloaded data.
    ''' </summary>
    Private Sub btnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifier.Click
        If GridViewServices.FocusedRowHandle < 0 Then Exit Sub

        Using frm As New FormRegleSmartphone(TransformeCStr(GridViewServices.GetFocusedDataRow("ID_SERVICE")))
            frm.ShowDialog()
        End Using
        RemplirService()
        GridViewServices_FocusedRowChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Deletes the focused service after confirmation 64162. Its VALID_SERVICE row and
    ''' VALID_VALIDEUR rows are deleted first, both keyed by the ID read from the still-focused row.
    ''' RemplirService must come after them because it changes what is focused.
    ''' </summary>
    Private Sub btnSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimer.Click
        If GridViewServices.FocusedRowHandle >= 0 Then
            If AlerteAfficherMessage(64162) = MsgBoxResult.Yes Then
                ' The flag keeps the focus handler quiet while the list reloads, so it does not
                ' fill validators for a service just deleted; the handler then runs once by hand.
                blnPreventRefresh = True
                ExecuterRequete("DELETE FROM VALID_SERVICE WHERE ID_SERVICE = " & TransformeCStr(GridViewServices.GetFocusedDataRow("ID_SERVICE")), ModuleTSS.BDD, True)
                ExecuterRequete("DELETE FROM VALID_VALIDEUR WHERE ID_SERVICE = " & TransformeCStr(GridViewServices.GetFocusedDataRow("ID_SERVICE")), ModuleTSS.BDD, True)
                RemplirService()
                blnPreventRefresh = False
                GridViewServices.RefreshData()
                GridViewServices_FocusedRowChanged(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double-click runs Modifier, including its guard against having no focused row.
    ''' </summary>
    Private Sub GridViewServices_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridViewServices.DoubleClick
        btnModifier_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Writes the suite on/off flag to every AUTH_SEV2 row and logs the change. On a SQL base the
    ''' value goes in as an Int32 parameter, 1 or 0. Otherwise it is inlined: 1 or 0 when the
    ''' database name is in glstBddSql, True or False if it is not.
    ''' </summary>
    Private Sub ckeActiverSuite_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckeActiverSuite.CheckedChanged
        Dim blnSqlExec As Boolean = False
        If glstBddSql IsNot Nothing AndAlso glstBddSql.Contains(SQLGetDbNameFromModule(ModuleTSS.BDD)) Then blnSqlExec = True
        If IsBaseSQL(ModuleTSS.BDD) Then
            Dim lstParam As New List(Of SqlClient.SqlParameter)
            Dim strSql As String = "UPDATE AUTH_SEV2 SET ACTIF = @ACTIF"
            If ckeActiverSuite.CheckState = CheckState.Checked Then
                lstParam.Add(New SqlClient.SqlParameter("@ACTIF", 1) With {.DbType = DbType.Int32})
                ' Single quotes in the product name become spaces before it goes into the log
                ' text.
                GestionLog.InsertLog(Traduire("Général"), CodeActionLog.Parametrage, TypeElementLog.Compte, "", True, , True, , , Traduire("Activation " & Replace(gstrNomProduitValnotra, "'", " ")), True, , )
            Else
                lstParam.Add(New SqlClient.SqlParameter("@ACTIF", 0) With {.DbType = DbType.Int32})
                GestionLog.InsertLog(Traduire("Général"), CodeActionLog.Parametrage, TypeElementLog.Compte, "", True, , True, , , Traduire("Désactivation " & Replace(gstrNomProduitValnotra, "'", " ")), True, , )
            End If
            ExecuterRequete(strSql, ModuleTSS.BDD, True, , , , lstParam)
        Else
            Dim strSql As String = "UPDATE AUTH_SEV2 SET ACTIF = "
            If ckeActiverSuite.CheckState = CheckState.Checked Then
                strSql = strSql & If(blnSqlExec, "1", "True")
                GestionLog.InsertLog(Traduire("Général"), CodeActionLog.Parametrage, TypeElementLog.Compte, "", True, , True, , , Traduire("Activation " & Replace(gstrNomProduitValnotra, "'", " ")), True, , )
            Else
                strSql = strSql & If(blnSqlExec, "0", "False")
                GestionLog.InsertLog(Traduire("Général"), CodeActionLog.Parametrage, TypeElementLog.Compte, "", True, , True, , , Traduire("Désactivation " & Replace(gstrNomProduitValnotra, "'", " ")), True, , )
            End If
            ExecuterRequete(strSql, ModuleTSS.BDD, True)
        End If
        ' gstrId is read again after the update, so the button state below and later code see the
        ' current value.
        gstrId = RecupererID()
        ' Example: checked with no stored ID enables SimpleButtonActiverSuite; unchecked, or with
        ' an ID already stored, disables it.
        SimpleButtonActiverSuite.Enabled = (gstrId Is Nothing AndAlso ckeActiverSuite.Checked)
        ObligationActivationSuite(ckeActiverSuite.Checked)

        If ckeActiverSuite.Checked Then
            ' When checked, a GestionFichierIni is created for RalreRex.ini in the executable's
            ' folder.
            Dim iniFile As GestionFichierIni = New GestionFichierIni(Path.GetDirectoryName(Application.ExecutablePath) + "\RalreRex.ini")
        End If

    End Sub

    ''' <summary>
    ''' Only edits to COMMENTAIRE are handled. A blank name is refused with message 89694, and
    ''' RemplirGrille reloads the grid to show the old value. Otherwise the name is cut to 50
    ''' characters, cleaned and written to the SMARTPHONES row with that grid row's ID.
    ''' </summary>
    Private Sub GridViewSmartphone_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewSmartphone.CellValueChanged
        If e.Column.FieldName = "COMMENTAIRE" Then
            If TransformeCStr(e.Value, False).Trim().Length = 0 Then
                ' on revient à l'ancienne valeur
                AlerteAfficherMessage(89694)
                RemplirGrille()
            Else
                ExecuterRequete("UPDATE SMARTPHONES SET COMMENTAIRE " &
                       If(e.Value Is Nothing OrElse TransformeCStr(e.Value, False).Trim = "", "= NULL", "= '" & CleanSqlArgument(CutString(TransformeCStr(e.Value, False), 50), True) & "'") &
                       " WHERE ID = " & TransformeCStr(GridViewSmartphone.GetDataRow(e.RowHandle)("ID"), False), ModuleTSS.BDD, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs a three-stage check against gstrServeurTSS and then shows the log. First a signed,
    ''' encrypted historique_msg_ota request is built; then it is posted and the reply deserialised;
    ''' then the reply's type, message count, authenticity and decryption are checked. A stage runs
    ''' only if blnOK is still set, and each one adds " - OK" to the previous log line before
    ''' starting.
    ''' </summary>
    Private Sub sbTestConnexion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbTestConnexion.Click
        Dim blnOK As Boolean
        Dim strFichierLog As New System.Text.StringBuilder
        strFichierLog.Append(Now.ToString & " - Début du test de connexion" & vbNewLine)
        strFichierLog.Append(Now.ToString & " - Test d'encryptage et signature")
        blnOK = True

        ' Set only when the reply cannot be deserialised, its text ends in .1 or .2, and an ID is
        ' stored; it drives the offer at the end to reset AUTH_SEV2.
        Dim blnNotServerError As Boolean = False
        Dim xmlFile As TurboDLL.TSS.Tss_Xml = Nothing

        ' on crypte et signe
        Try
            ' Building the Tss_Xml is the encryption and signing test: any exception is logged and
            ' skips the other stages.
            xmlFile = New TurboDLL.TSS.Tss_Xml(TurboDLL.TSS.Type_Message_TSS.historique_msg_ota, False, Nothing, Nothing,
                                               Nothing, Nothing, Nothing, Nothing, Nothing,
                                               Nothing, Nothing, Nothing, Nothing,
                                               Nothing, Nothing, Nothing, Nothing, Nothing,
                                               False)

        Catch ex As Exception
            strFichierLog.Append(vbNewLine & Now.ToString & " - Problème lors du test d'encryptage et de signature : " & ex.ToString)
            blnOK = False
        End Try

        ' on envoie non xmlcrypté
        If blnOK Then
            strFichierLog.Append(" - OK" & vbNewLine & Now.ToString & " - Test d'envoi")
            Try
                ' When PostDonnee returns Nothing, nothing is appended and blnOK stays True, so
                ' the checks below run on xmlFile as it was built.
                Dim objResp As System.Net.WebResponse = PostDonnee(gstrServeurTSS, xmlFile.Serialize.ToArray)
                If objResp IsNot Nothing Then
                    strFichierLog.Append(" - OK" & vbNewLine & Now.ToString & " - Analyse de la réponse du serveur")
                    Dim monFlux As String = ""
                    Try
                        Using streamReader As New StreamReader(objResp.GetResponseStream)

                            monFlux = streamReader.ReadToEnd

                        End Using
                    Finally
                        ' The response is closed in Finally even if reading its stream fails.
                        objResp.Close()
                    End Try
                    Dim xs As XmlSerializer = New XmlSerializer(GetType(TurboDLL.TSS.Tss_Xml))

                    ' The reply text is turned back into bytes as ASCII, so any non-ASCII
                    ' character becomes '?' before deserialising.
                    Dim memoryStream As MemoryStream = New MemoryStream(New ASCIIEncoding().GetBytes(monFlux))

                    Try
                        xmlFile = CType(xs.Deserialize(memoryStream), TurboDLL.TSS.Tss_Xml)
                    Catch ex As Exception
                        ' A reply that is not a Tss_Xml document is treated as an error code, and
                        ' TraductionCodeErreur supplies its text for the log.
                        strFichierLog.Append(" - " & TurboDLL.TSS.TraductionCodeErreur(monFlux))
                        blnNotServerError = (monFlux.EndsWith(".1") OrElse monFlux.EndsWith(".2")) AndAlso RecupererID() IsNot Nothing

                        blnOK = False
                    End Try
                End If
            Catch ex As Exception
                strFichierLog.Append(vbNewLine & Now.ToString & " - Problème lors du test d'envoi : " & ex.ToString)
                blnOK = False
            End Try
        End If

        If blnOK Then
            ' on verifie la signature et le décryptage
            strFichierLog.Append(" - OK" & vbNewLine & Now.ToString & " - Test d'authentification et de décryptage")
            Try

                ' A valid reply must echo the request type and hold exactly one message.
                ' Authenticity is checked before decryption, and each failure throws its own text,
                ' which the catch logs.
                If xmlFile.Type_Order_Data <> TurboDLL.TSS.Type_Message_TSS.historique_msg_ota OrElse xmlFile.Messages.Count <> 1 Then
                    Throw New Exception("Problème de fonctionnement interne")
                End If

                If xmlFile.VerificationAutenticite() = False Then Throw New Exception("Problème d'authentification")
                Dim objReply As TurboDLL.TSS.TssResponse = xmlFile.Messages(0).GetTssResponse(False)
                If objReply Is Nothing Then
                    Throw New Exception("Problème de décryptage")
                End If

            Catch ex As Exception
                strFichierLog.Append(vbNewLine & Now.ToString & " - Problème lors du test d'authentification et de décryptage : " & ex.ToString)
                blnOK = False
            End Try
        End If

        If blnOK Then
            strFichierLog.Append(" - OK" & vbNewLine & Now.ToString & " - Fin du test. Tout est OK")
        End If

        ' The log is shown whatever the outcome, and before the reset prompt.
        Using frmListeMAJ As New FormListeMAJ(strFichierLog, "Test de fonctionnement")
            frmListeMAJ.ShowDialog()
        End Using

        ' After confirmation 69699, every AUTH_SEV2 row is deleted. The reset is recorded in the
        ' report and the log, the suite box is unchecked, the configuration is reloaded and the
        ' TSS launcher runs again.
        If blnNotServerError AndAlso AlerteAfficherMessage(69699) = MsgBoxResult.Yes Then

            ExecuterRequete("DELETE FROM AUTH_SEV2", ModuleTSS.BDD, True)
            AddEntreeRapport("Ce jeu de base de données a été reinitialisé par '" & gstrNomUtilisateurProfilEnCours & "'")
            GestionLog.InsertLog("TSS",
                                         CodeActionLog.Modification,
                                         TypeElementLog.Paramètres,
                                         "",
                                         True,
                                         ,
                                         True,
                                         ,
                                         ,
                                         Traduire("Reinitialisation de " & Replace(gstrNomProduitValnotra, "'", " ")),
                                         True,
                                         ,
                                         )
            ' If the box was checked, this raises ckeActiverSuite_CheckedChanged, whose update
            ' then runs on the now empty AUTH_SEV2 and refreshes gstrId and the activate button.
            ckeActiverSuite.Checked = False

            ' on en profite pour recharger la config
            TurboDLL.LanceurGeneral.ChargementConfigXML()
            TurboDLL.LanceurGeneral.LanceurGeneralMainTSS(Nothing)

        End If
    End Sub

End Class
