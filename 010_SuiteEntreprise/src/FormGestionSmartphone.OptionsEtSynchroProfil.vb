' Loads and saves the smartphone transmission options, fills the services grid, syncs validation
' profiles and refreshes the smartphone grid on a timer. LoadOptions fills the editors from the
' in-memory AUTH_SEV2 copy, from bpeuro.ini in the executable's folder and from ParapheurValideur;
' SaveOptions writes the same settings back. SaveOptions compares the editors with the stored
' values before overwriting them, so it raises ENVOI_RELEVE_NECESSAIRE or calls
' TSS.ActiverUpdateReleveTSS only when the related settings change. SynchroProfil inserts missing
' profiles from the XML configuration in one transaction. Each timer tick either rebuilds the
' smartphone grid and clears UPDATE_VALNOTRA, or calls SynchronisationVALNOTRA.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General

Partial Public Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ControleInterne"

    Private Sub SaveOptions()

        Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")

        ' The ini stores the editor value times 600, and LoadOptions divides by 600, so an editor
        ' value of 10 is written as 6000 and read back as 10.
        ini.EcrireINI("TSS", "RefreshTransmission", SpinEditCycleTSS_Linker.Value * 600)

        ' Both branches write the same columns. The SQL branch writes booleans as literal 1/0 and
        ' passes the profile as a parameter. The other branch concatenates VB Booleans, giving the
        ' text True/False, and quotes the profile by doubling its apostrophes.
        If IsBaseSQL(ModuleTSS.BDD) = True Then

            ' This runs before TYPE_SOLDE and PROFONDEUR_J_GRAPHIQUE are overwritten, because it
            ' compares the editors with the stored in-memory values. Moving it after the updates
            ' would compare against the wrong values. The UPDATE statements have no WHERE clause,
            ' so every AUTH_SEV2 row is changed.
            If TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "TYPE_SOLDE")) <> ComboBoxEditTypeSolde.SelectedIndex OrElse TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "PROFONDEUR_J_GRAPHIQUE")) <> TransformeCInt(SpinEditNbJourGraphique.EditValue) Then
                ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_RELEVE_NECESSAIRE = 1", ModuleTSS.BDD, True)
            End If

            ExecuterRequete("UPDATE AUTH_SEV2 SET TYPE_SOLDE = " & CInt(ComboBoxEditTypeSolde.SelectedIndex), ModuleTSS.BDD, True)

            ' These three values are read straight from the database, not from the memory copy,
            ' and compared as strings. Only if at least one differs are the three columns
            ' rewritten and ActiverUpdateReleveTSS called; otherwise they are left as they are.
            If TransformeCStr(SpinEditNbOpeReleve.EditValue) <> TransformeCStr(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "NB_ECR_REL_MAX")) OrElse TransformeCStr(SpinEditNbOpeRemise.EditValue) <> TransformeCStr(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "NB_OPE_REM_MAX")) OrElse RadioButtonReleve.Checked <> CBool(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "SYNC_LAST_ECR_RELEVE_COMPTE")) Then
                TSS.ActiverUpdateReleveTSS()

                ExecuterRequete("UPDATE AUTH_SEV2 SET NB_ECR_REL_MAX = " & TransformeCStr(SpinEditNbOpeReleve.EditValue), ModuleTSS.BDD, True)
                ExecuterRequete("UPDATE AUTH_SEV2 SET NB_OPE_REM_MAX = " & TransformeCStr(SpinEditNbOpeRemise.EditValue), ModuleTSS.BDD, True)
                ExecuterRequete("UPDATE AUTH_SEV2 SET SYNC_LAST_ECR_RELEVE_COMPTE = " & IIf(RadioButtonReleve.Checked, "1", "0"), ModuleTSS.BDD, True)
            End If

            ' The signed-flow, graph-depth and auto-transmission settings are written on every
            ' save, whether or not they changed.
            ExecuterRequete("UPDATE AUTH_SEV2 SET SYNCHRONISATION_FLUX_SIGNE = " & IIf(ceSynchroSiSigne.Checked, "1", "0"), ModuleTSS.BDD, True)
            ExecuterRequete("UPDATE AUTH_SEV2 SET PROFONDEUR_J_GRAPHIQUE = " & TransformeCInt(SpinEditNbJourGraphique.EditValue), ModuleTSS.BDD, True)
            ExecuterRequete("UPDATE AUTH_SEV2 SET TRANSMISSION_AUTO = " & IIf(CheckEditTransAuto.Checked, "1", "0"), ModuleTSS.BDD, True)
            ' When nothing is selected or "Aucun" is chosen, the column is set to NULL;
            ' LoadOptions turns NULL back into "Aucun".
            If Not ComboBoxEditProfilTransmission.EditValue Is Nothing AndAlso ComboBoxEditProfilTransmission.EditValue.ToString <> "Aucun" Then
                Dim listeParametreSQL As New List(Of SqlClient.SqlParameter)
                listeParametreSQL.Add(New SqlClient.SqlParameter("@PROFIL_SE_TRANSMISSION", TransformeCStr(ComboBoxEditProfilTransmission.EditValue)))
                ExecuterRequete("UPDATE AUTH_SEV2 SET PROFIL_SE_TRANSMISSION = @PROFIL_SE_TRANSMISSION", ModuleTSS.BDD, True, , True, , listeParametreSQL)
            Else
                ExecuterRequete("UPDATE AUTH_SEV2 SET PROFIL_SE_TRANSMISSION = NULL", ModuleTSS.BDD, True)
            End If
        Else
            If TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "TYPE_SOLDE")) <> ComboBoxEditTypeSolde.SelectedIndex OrElse TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "PROFONDEUR_J_GRAPHIQUE")) <> TransformeCInt(SpinEditNbJourGraphique.EditValue) Then
                ' Concatenating True produces the text True in the statement, unlike the 1 used
                ' for SQL bases.
                ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_RELEVE_NECESSAIRE = " & True, ModuleTSS.BDD, True)
            End If

            ExecuterRequete("UPDATE AUTH_SEV2 SET TYPE_SOLDE = " & CInt(ComboBoxEditTypeSolde.SelectedIndex), ModuleTSS.BDD, True)

            If TransformeCStr(SpinEditNbOpeReleve.EditValue) <> TransformeCStr(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "NB_ECR_REL_MAX")) OrElse TransformeCStr(SpinEditNbOpeRemise.EditValue) <> TransformeCStr(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "NB_OPE_REM_MAX")) OrElse RadioButtonReleve.Checked <> CBool(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "SYNC_LAST_ECR_RELEVE_COMPTE")) Then
                TSS.ActiverUpdateReleveTSS()

                ExecuterRequete("UPDATE AUTH_SEV2 SET NB_ECR_REL_MAX = " & TransformeCStr(SpinEditNbOpeReleve.EditValue), ModuleTSS.BDD, True)
                ExecuterRequete("UPDATE AUTH_SEV2 SET NB_OPE_REM_MAX = " & TransformeCStr(SpinEditNbOpeRemise.EditValue), ModuleTSS.BDD, True)
                ExecuterRequete("UPDATE AUTH_SEV2 SET SYNC_LAST_ECR_RELEVE_COMPTE = " & RadioButtonReleve.Checked, ModuleTSS.BDD, True)
            End If

            ExecuterRequete("UPDATE AUTH_SEV2 SET SYNCHRONISATION_FLUX_SIGNE = " & ceSynchroSiSigne.Checked, ModuleTSS.BDD, True)
            ExecuterRequete("UPDATE AUTH_SEV2 SET PROFONDEUR_J_GRAPHIQUE = " & TransformeCInt(SpinEditNbJourGraphique.EditValue), ModuleTSS.BDD, True)
            ExecuterRequete("UPDATE AUTH_SEV2 SET TRANSMISSION_AUTO = " & CheckEditTransAuto.Checked, ModuleTSS.BDD, True)
            If Not ComboBoxEditProfilTransmission.EditValue Is Nothing AndAlso ComboBoxEditProfilTransmission.EditValue.ToString <> "Aucun" Then
                ' Apostrophes are doubled so a profile name such as O'Brien stays inside the
                ' quoted literal.
                ExecuterRequete("UPDATE AUTH_SEV2 SET PROFIL_SE_TRANSMISSION = '" & Replace(TransformeCStr(ComboBoxEditProfilTransmission.EditValue), "'", "''") & "'", ModuleTSS.BDD, True)
            Else
                ExecuterRequete("UPDATE AUTH_SEV2 SET PROFIL_SE_TRANSMISSION = NULL", ModuleTSS.BDD, True)
            End If
        End If

        ' The role-separation setting is stored through ParapheurValideur, outside AUTH_SEV2, for
        ' both kinds of base.
        ParapheurValideur.SetSeparationRoleValideurSignataire(ChkSeparationRole.Checked)

    End Sub

    Private Sub LoadOptions()
        Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")

        ' These values come from the in-memory AUTH_SEV2 copy, not a fresh database read, so the
        ' editors show whatever that copy currently holds.
        SpinEditNbOpeReleve.EditValue = TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "NB_ECR_REL_MAX"))
        SpinEditNbOpeRemise.EditValue = TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "NB_OPE_REM_MAX"))
        SpinEditNbJourGraphique.EditValue = TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "PROFONDEUR_J_GRAPHIQUE"))

        RadioButtonReleve.Checked = CBool(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "SYNC_LAST_ECR_RELEVE_COMPTE"))
        ceSynchroSiSigne.Checked = CBool(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "SYNCHRONISATION_FLUX_SIGNE"))
        ' The two radio buttons always hold opposite states, so RadioButtonAll is set from the
        ' stored flag instead of being read separately.
        RadioButtonAll.Checked = Not RadioButtonReleve.Checked

        ' The default of 6000 gives 10. A stored 300 gives 0.5, which the check below raises to 1.
        SpinEditCycleTSS_Linker.Value = CDec(ini.LireINI("TSS", "RefreshTransmission", "6000")) / 600

        ComboBoxEditTypeSolde.SelectedIndex = TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "TYPE_SOLDE"))

        If SpinEditCycleTSS_Linker.Value < 1 Then SpinEditCycleTSS_Linker.Value = 1

        CheckEditTransAuto.Checked = CBool(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "TRANSMISSION_AUTO"))
        ' The label ends with " et signés." when the signature book is active, and with a plain
        ' period otherwise.
        CheckEditTransAuto.Text = "Transmission automatique des flux validés" & IIf(ParapheurValideur.Parapheur_fct_Parapheur_Active, " et signés.", ".")

        Dim profilSETransmission As String = TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "PROFIL_SE_TRANSMISSION"), True, True)

        Dim dr As DataRow
        ' GridControlProfil must already be bound to a DataTable, because its DataSource is cast
        ' directly to fill the combo items.
        For Each dr In CType(GridControlProfil.DataSource, DataTable).Rows
            ComboBoxEditProfilTransmission.Properties.Items.Add(dr("PROFIL_SE"))
        Next

        ' If no transmission profile is stored, the combo shows "Aucun". Otherwise it shows the
        ' trimmed profile name.
        ComboBoxEditProfilTransmission.EditValue = If(profilSETransmission Is Nothing, "Aucun", profilSETransmission.Trim)

        Dim nbValnotraMax As Integer = TransformeCInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "NB_VALNOTRA_MAX"))
        ' The limit label is only shown when NB_VALNOTRA_MAX is above zero.
        lblLimitationSmartphoneSuite.Visible = nbValnotraMax > 0
        lblLimitationSmartphoneSuite.Text = "Numéro de série limité à " & nbValnotraMax & " Smartphone" & Pluriel(nbValnotraMax, False)

        ChkSeparationRole.Checked = ParapheurValideur.GetSeparationRoleValideurSignataire()
    End Sub

    Private Sub RemplirService()
        Dim drService As DataRow
        Dim dtService As DataTable = RecupererDonneesBase("SELECT * FROM VALID_SERVICE ", ModuleTSS.BDD)
        ' These three display columns exist only in the in-memory table and are filled row by row
        ' below.
        dtService.Columns.Add("SOC_NOM")
        dtService.Columns.Add("DOS_INTITULE")
        dtService.Columns.Add("LIBELLE")

        Dim dtSoc As DataTable = RecupererDonneesBase("SELECT SOC_CODE, SOC_NOM FROM SOCIETE", ModuleSociete.BDD)
        Dim dtDos As DataTable = RecupererDonneesBase("SELECT DOS_CODE, DOS_INTITULE FROM DOMICILIATION_SOCIETE", ModuleSociete.BDD)
        ' This form instance is created only to call RetourneLibelleOperation and is disposed
        ' after the loop.
        Dim AccueilParamParapheur As New FormAccueilParamParapheur


        Dim drRow() As DataRow
        For Each drService In dtService.Rows
            ' The code is concatenated without quotes, so the filter compares it as a number. When
            ' no company matches, the row shows --TOUTES--; the domiciliation lookup below shows
            ' --TOUS-- in the same case.
            drRow = SelectionTable(dtSoc, "SOC_CODE = " & drService("SOC_CODE").ToString)
            drService("SOC_NOM") = If(drRow.Length = 0, "--TOUTES--", drRow(0)("SOC_NOM").ToString)
            drRow = SelectionTable(dtDos, "DOS_CODE = " & drService("DOS_CODE").ToString)
            drService("DOS_INTITULE") = If(drRow.Length = 0, "--TOUS--", drRow(0)("DOS_INTITULE").ToString)
            drService("LIBELLE") = AccueilParamParapheur.RetourneLibelleOperation(drService("TYPE_OPERATION").ToString)
        Next
        AccueilParamParapheur.Dispose()

        ' dtValideurs is refreshed here as a side effect, sorted by profile name, before the
        ' services grid is bound.
        dtValideurs = RecupererDonneesBase("SELECT * FROM VALID_VALIDEUR ORDER BY PROFIL_SE ASC", ModuleTSS.BDD)

        GridControlServices.DataSource = dtService
    End Sub

    Public Sub SynchroProfil()

        Dim dtSEProfil As DataTable = RecupererDonneesBase("SELECT * FROM VALID_PROFIL", ModuleTSS.BDD)

        Dim listeProfilToAdd As New List(Of String)

        For Each serv As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection
            ' Only profiles whose data path matches gstrCheminDonnees, ignoring case, are
            ' considered, and _DEFAULT_ is skipped.
            If serv.CHEMINDONNEES.ToUpper = gstrCheminDonnees.ToUpper AndAlso serv.NOM <> "_DEFAULT_" Then
                ' Existence is checked against the VALID_PROFIL snapshot read above; apostrophes
                ' are doubled for the filter expression.
                Dim drProfil() As DataRow = SelectionTable(dtSEProfil, "PROFIL_SE = '" & Replace(serv.NOM, "'", "''") & "'")
                If drProfil.Length = 0 Then
                    listeProfilToAdd.Add(serv.NOM)
                End If
            End If
        Next

        Dim listeRequete As New List(Of String)
        Dim sEsprit As String
        For Each sEsprit In listeProfilToAdd
            listeRequete.Add("INSERT INTO VALID_PROFIL (PROFIL_SE) VALUES('" & Replace(sEsprit, "'", "''") & "')")
        Next

        ' When the serial number enables the signature book, email addresses are copied from
        ' SIGN_PROFIL. This applies only where VALID_PROFIL's ADRESSEMAIL IS NULL, so existing
        ' addresses are kept. The inserts come first in the list, so a newly added profile can
        ' receive its address in the same run.
        If AccesModule.NumeroSerie.Parapheur = True Then

            'Synchro des adresses mails de profils
            Dim dtProfilsSign As DataTable = RecupererDonneesBase("SELECT * FROM SIGN_PROFIL", ModuleParapheur.BDD)

            Dim drProfilSign As DataRow

            For Each drProfilSign In dtProfilsSign.Rows
                listeRequete.Add("UPDATE VALID_PROFIL SET ADRESSEMAIL = '" & Replace(drProfilSign("ADRESSEMAIL").ToString, "'", "''") & "' WHERE PROFIL_SE = '" & Replace(drProfilSign("PROFIL_SE").ToString, "'", "''") & "' AND ADRESSEMAIL IS NULL")
            Next

        End If

        ' All inserts and updates run in a single transaction.
        ExecuterTransaction(listeRequete.ToArray, ModuleTSS.BDD)

    End Sub

    Private Sub TimerUpdateGrid_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdateGrid.Tick

        Dim bolUpDate As Boolean = False
        ' UPDATE_VALNOTRA signals that the smartphone data changed. When it is not set, the tick runs
        ' SynchronisationVALNOTRA instead.
        bolUpDate = CBool(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "UPDATE_VALNOTRA"))
        If bolUpDate = True Then
            ' The focused row handle is saved before rebinding and restored afterwards. The filter
            ' limits the grid to smartphones of the profile focused in GridViewProfil.
            UdateGrille()
            Dim intFocusedRow As Integer = GridViewSmartphone.FocusedRowHandle
            GridControlSmartphone.DataSource = dtSmarphones
            GridViewSmartphone.ActiveFilterString = "PROFIL_SE = '" & Replace(GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE"), "'", "''") & "'"
            GridViewSmartphone.FocusedRowHandle = intFocusedRow
            Dim drProfil As DataRow
            ' UpdateStateUser runs for every profile in dtProfils, not only the focused one.
            For Each drProfil In dtProfils.Rows
                UpdateStateUser(drProfil("PROFIL_SE").ToString)
            Next
            ' The flag is cleared with 0 on SQL bases and with the text False otherwise, matching
            ' the convention used in SaveOptions.
            If IsBaseSQL(ModuleTSS.BDD) = True Then
                ExecuterRequete("UPDATE AUTH_SEV2 SET UPDATE_VALNOTRA = 0", ModuleTSS.BDD, True)
            Else
                ExecuterRequete("UPDATE AUTH_SEV2 SET UPDATE_VALNOTRA = " & False, ModuleTSS.BDD, True)
            End If

            ' TSS.LancementTSS_Linker is called with Nothing only after the flag has been cleared.
            TSS.LancementTSS_Linker(Nothing)
        Else
            SynchronisationVALNOTRA()
        End If

    End Sub

#End Region


End Class
