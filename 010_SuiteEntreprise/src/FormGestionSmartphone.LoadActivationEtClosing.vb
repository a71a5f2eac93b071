' Drives the smartphone management form through loading, activation and closing. On load it may
' require an unlock password and closes with Abort if it is refused. Otherwise it loads the
' configuration, keeps the current data path, builds the certificate path and fills the grids from
' the stored id. The activation button starts a background worker and shows a modal wait form.
' asynchActivationVALNOTRA records its outcome in blnNoProblem, and activationVALNOTRATerminee
' reads that field to update the screen. On closing with OK, the profile changes are written in
' one transaction. Unless the result is Abort, the databases are then reopened on the saved path.
Imports TurboDLL

Partial Public Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets methods of this class bind to the column's events through Handles clauses.
    ''' </summary>
    Private WithEvents colIdUnique As DevExpress.XtraGrid.Columns.GridColumn

    Private Sub FormGestionSmartphone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The unlock prompt appears only when the protection flag is set and the AUTH_SEV2 ACTIF
        ' field converts to True.
        If TurboDLL.General.gblnProtectionValnotra Then
            If TurboDLL.General.TransformeCBool(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTSS.BDD, "AUTH_SEV2", "ACTIF", "", "", Nothing)) Then
                Dim frmDemandeIdBanque As New FormDemandeMdpGenerique("Par mesure de sécurité, le paramétrage de " + TurboDLL.General.gstrNomProduitValnotra + " est verrouillé. Veuillez contacter votre banque et renseigner le mot de passe de déverrouillage ci-dessous : ", "Saisie du mot de passe Banque : ", "Quitter", Nothing)
                frmDemandeIdBanque.ShowDialog()

                ' CBool of an unset Tag (Nothing) gives False, so an empty Tag counts as a
                ' refusal. Closing with Abort also makes FormClosing skip the database reset.
                If CBool(frmDemandeIdBanque.Tag) = False Then
                    Me.DialogResult = DialogResult.Abort
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If


        TimerUpdateGrid.Enabled = True

        TurboDLL.LanceurGeneral.ChargementConfigXML(Nothing)

        TurboDLL.LanceurGeneral.LanceurGeneralMainTSS(Nothing)

        RemplirCombosBases()

        ' FormClosing restores BaseDeDonnees.gstrCheminDonnees from this saved value before
        ' reopening the databases, so the path in effect at load is back in place after the form
        ' closes.
        gstrCheminDonneesSave = BaseDeDonnees.gstrCheminDonnees
        strLastCheminDonnees = BaseDeDonnees.gstrCheminDonnees
        ' For example, a data path "D:\Data" and matricule "123" give "D:\Data\Keys\TSS\123.p12".
        TurboDLL.TSS.gstrCurrentCertificatePath = IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Keys\TSS\" & AccesModules.AccesModule.NumeroSerie.Matricule & ".p12")

        SynchroProfil()

        'Activation VALNOTRA
        TurboDLL.TSS.gstrId = TSS.RecupererID()

        RemplirGrille()

        ' A Nothing id means no activation is stored. Options are loaded and the id is displayed
        ' only when one exists.
        If TurboDLL.TSS.gstrId Is Nothing Then
            ObligationActivationSuite(False)
            SimpleButtonActiverSuite.Enabled = False
        Else
            LoadOptions()
            ObligationActivationSuite(True)
            lblIdSuite_Value.Text = TurboDLL.TSS.gstrId
        End If

        RemplirService()

        ' The checkbox shows the same ACTIF field that decided whether the unlock prompt appeared.
        ckeActiverSuite.Checked = TurboDLL.General.TransformeCBool(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD(), "AUTH_SEV2", "ACTIF", "", "", Nothing))


        ' After a reinitialisation, activation is forced through PerformClick, so it runs the same
        ' worker and wait-dialog path as a user click. The flag is then cleared so this block runs
        ' only once.
        If blnReinit Then
            ckeActiverSuite.Checked = True

            SimpleButtonActiverSuite.PerformClick()

            TurboDLL.General.AddEntreeRapport("Ce jeu de base de données a été reinitialisé par '" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & "'", Nothing, True, False, False)

            GestionLogs.GestionLog.InsertLog("TSS", GestionLogs.CodeActionLog.Connexion, GestionLogs.TypeElementLog.Generale, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Reinitialisation de ") & TurboDLL.General.gstrNomProduitValnotra & TurboDLL.General.Traduire(" suite à un conflit"), True, Nothing, Nothing)
            Alerte1.AlerteAfficherMessage(1147, "", "", "")

            blnReinit = False
        End If

        ' blnChargement is cleared last, after every load step above has run.
        blnChargement = False
    End Sub

    ''' <summary>
    ''' The worker is started before ShowDialog because ShowDialog blocks this handler until
    ''' frmAttente is closed. RunWorkerAsync throws if the worker is still busy.
    ''' </summary>
    Private Sub SimpleButtonActiverSuite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonActiverSuite.Click
        LabelControlInfoActivation.Text = ""

        bgwActivationVALNOTRA.RunWorkerAsync()

        frmAttente = New FormAttenteUtilisateur2("Traitement en cours...", False, 0, False)
        frmAttente.ShowDialog()
    End Sub

    ''' <summary>
    ''' The stored id and data are deleted first, so each activation starts from an empty state
    ''' whatever happened before.
    ''' </summary>
    Private Sub asynchActivationVALNOTRA()
        Dim exposant(), modulo() As Byte

        TSS.SupprimerID()
        TSS.SupprimerDonneeTSS()

        TurboDLL.General.AddEntreeRapport("-------------------------", Nothing, True, False, False)
        TurboDLL.General.AddEntreeRapport("Activation du jeu de base de données " & BaseDeDonnees.gstrCheminDonnees, Nothing, True, False, False)

        ' modulo is assigned only through this call. A Nothing exponent is treated as failure and
        ' stops the following steps.
        exposant = TSS.RecuperationMatricule(modulo)
        ' Each step runs only if the previous one succeeded. blnNoProblem carries the outcome to
        ' activationVALNOTRATerminee.
        blnNoProblem = Not (exposant Is Nothing)

        If blnNoProblem Then blnNoProblem = TSS.EnregistrementSuiteSurTss(exposant, modulo)

        If blnNoProblem Then blnNoProblem = CycleCommunication(StateCommunication.FinEnrollement)

        ' PrintLog runs whether or not the steps above succeeded.
        TurboDLL.General.PrintLog(True)
    End Sub

    ''' <summary>
    ''' On success the id is read again because asynchActivationVALNOTRA deleted it before
    ''' registering. On failure only the label changes.
    ''' </summary>
    Private Sub activationVALNOTRATerminee()
        If blnNoProblem Then
            RemplirGrille()
            TurboDLL.TSS.gstrId = TSS.RecupererID()
            ObligationActivationSuite(True)
            LabelControlInfoActivation.Text = ""
            GroupControlNbEcritures.Enabled = True
            lblIdSuite_Value.Text = TurboDLL.TSS.gstrId
        Else
            LabelControlInfoActivation.Text = "Echec"
        End If
    End Sub

    ''' <summary>
    ''' Nothing is passed for both arguments, so SimpleButtonActiver_Click must not depend on sender
    ''' or e.
    ''' </summary>
    Private Sub SimpleButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonAdd.Click
        SimpleButtonActiver_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Saving happens only for DialogResult.OK. When FermetureAutorisee refuses, Cancel plus Exit
    ''' Sub keeps the form open and leaves the databases untouched.
    ''' </summary>
    Private Sub FormGestionSmartphone_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim strRequest As String
        Dim lstRequest As List(Of List(Of Data.SqlClient.SqlParameter))
        Dim lstListeParams As List(Of Data.SqlClient.SqlParameter)
        Dim blnValide, blnReleve As Boolean
        Dim blnSynchProfilXml As Boolean
        Dim lstRequestCommand As List(Of String)


        If Me.DialogResult = DialogResult.OK Then
            If FermetureAutorisee() Then
                lstRequestCommand = New List(Of String)
                strRequest = ""
                lstRequest = New List(Of List(Of SqlClient.SqlParameter))

                ' Each profile row adds one VALID_PROFIL update. An unvalidated profile adds a
                ' second update that clears the SYNC_FILE_TSS rows whose ACTEUR is that profile.
                ' For example, three profiles with one unvalidated give four commands.
                For Each drwProfil As DataRow In dtProfils.Rows
                    ' In SQL mode each command gets its own parameter list, so lstRequest(i)
                    ' matches lstRequestCommand(i). In the other mode lstRequest stays empty.
                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleTSS.BDD) Then
                        blnValide = TurboDLL.General.TransformeCBool(drwProfil.Item("VALIDATION"))
                        blnReleve = TurboDLL.General.TransformeCBool(drwProfil.Item("RELEVE"))


                        lstListeParams = New List(Of Data.SqlClient.SqlParameter)
                        lstListeParams.Add(New SqlClient.SqlParameter("@ADRESSEMAIL", TurboDLL.General.TransformeCStr(drwProfil.Item("ADRESSEMAIL"), False, True)))
                        ' The Boolean values are sent with DbType Int32.
                        lstListeParams.Add(New SqlClient.SqlParameter("@VALIDATION", blnValide) With {.DbType = DbType.Int32})
                        lstListeParams.Add(New SqlClient.SqlParameter("@RELEVE", blnReleve) With {.DbType = DbType.Int32})
                        lstListeParams.Add(New SqlClient.SqlParameter("@PROFIL_SE", TurboDLL.General.TransformeCStr(drwProfil.Item("PROFIL_SE"), False, True)))

                        strRequest = "UPDATE VALID_PROFIL SET ADRESSEMAIL = @ADRESSEMAIL, VALIDATION = @VALIDATION, RELEVE = @RELEVE WHERE PROFIL_SE = @PROFIL_SE"

                        lstRequest.Add(lstListeParams)
                    Else
                        ' Here the values go straight into the text with single quotes doubled.
                        ' Concatenating a Boolean writes True or False.
                        strRequest = "UPDATE VALID_PROFIL SET ADRESSEMAIL = '" & Replace(drwProfil.Item("ADRESSEMAIL").ToString, "'", "''") & "', VALIDATION = " & CBool(drwProfil.Item("VALIDATION")) & ", RELEVE = " & CBool(drwProfil.Item("RELEVE")) & " WHERE PROFIL_SE = '" & Replace(drwProfil.Item("PROFIL_SE").ToString, "'", "''") & "'"
                    End If

                    lstRequestCommand.Add(strRequest)

                    If CBool(drwProfil.Item("VALIDATION")) = False Then
                        If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleTSS.BDD) Then
                            lstListeParams = New List(Of Data.SqlClient.SqlParameter)
                            lstListeParams.Add(New SqlClient.SqlParameter("@ACTEUR", TurboDLL.General.TransformeCStr(drwProfil.Item("PROFIL_SE"), False, True)))

                            strRequest = "UPDATE SYNC_FILE_TSS SET DATE_ACTION = NULL, ETAT = NULL, ACTEUR = NULL WHERE ACTEUR = @ACTEUR"
                            lstRequestCommand.Add(strRequest)
                            lstRequest.Add(lstListeParams)
                        Else
                            strRequest = "UPDATE SYNC_FILE_TSS SET DATE_ACTION = NULL, ETAT = NULL, ACTEUR = NULL WHERE ACTEUR = '" & Replace(drwProfil.Item("PROFIL_SE").ToString, "'", "''") & "'"
                            lstRequestCommand.Add(strRequest)
                        End If
                    End If
                Next

                ' Every profile update and sync reset is passed in a single ExecuterTransaction
                ' call.
                BaseDeDonnees.ExecuterTransaction(lstRequestCommand, AccesModules.ListeModule.ModuleTSS.BDD, lstRequest)

                SaveOptions()

                ' The SynchroProfilXML key is read from RalreRex.ini in the application folder. If
                ' the key is missing, the default is False.
                blnSynchProfilXml = TurboDLL.General.TransformeCBool(New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini").LireINI("GENERAL", "SynchroProfilXML", CStr(False)))
                If Not General.IsProfilXmlSynced(blnSynchProfilXml) Then
                    General.SyncProfilXml(blnSynchProfilXml, True)
                End If

                TSS.LancementTSS_Linker(Nothing)
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' Only Abort, the result set when the unlock in Load is refused, skips this step. OK and
        ' every other result purge the module's in-memory base, restore the saved path and reopen
        ' the databases read-write.
        If Me.DialogResult <> DialogResult.Abort Then
            BaseDeDonnees.PurgeBddMemoire(AccesModules.ListeModule.ModuleTSS.BDD())
            BaseDeDonnees.FermetureBasesDeDonnees()
            BaseDeDonnees.gstrCheminDonnees = gstrCheminDonneesSave

            BaseDeDonnees.OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False)
        End If
    End Sub

    Private Sub GridViewProfil_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewProfil.FocusedRowChanged
        ' Single quotes in the profile name are doubled so the filter expression stays well
        ' formed, and the smartphone grid then shows only the focused profile's rows.
        GridViewSmartphone.ActiveFilterString = "[PROFIL_SE] = '" & Replace(GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE"), "'", "''") & "'"
    End Sub

    ''' <summary>
    ''' The result is kept in strOTA, using the profile focused at the moment this method runs.
    ''' </summary>
    Private Sub AsynchActivationSmartphone()
        strOTA = TSS.ActivationSmartphone(GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE"))
    End Sub

End Class
