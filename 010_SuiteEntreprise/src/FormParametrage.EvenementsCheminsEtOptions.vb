' Event handlers for the settings form keep its path fields, options and dependent controls
' consistent while the user edits them. Folder and file pickers write the chosen path back into
' text boxes, and check boxes and radio buttons enable, show or reset the controls that depend on
' them. One FolderBrowserDialog is shared by several handlers, so a path it last showed can carry
' over to the next one. When the form is shown, the combo boxes are filled and set to the globally
' stored codes and default company. Two buttons call Outlook and SQL Server to check that they can
' be reached.
Imports System.IO
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports TurboDLL.General

Imports System.IO.Path

Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnCheminDonnees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheminBases.Click
        ' The dialog opens on the current text so browsing starts from the configured folder.
        FolderBrowserDialog.SelectedPath = txtCheminBases.Text
        FolderBrowserDialog.Description = Traduire("Sélectionnez le répertoire contenant les bases de données : ") & vbCrLf & Traduire("Répertoir actuel : ") & vbCrLf & txtCheminBases.Text
        If FolderBrowserDialog.ShowDialog = DialogResult.OK Then
            txtCheminBases.Text = FolderBrowserDialog.SelectedPath
            ' The company list is rebuilt only when a new folder is accepted. strCheminBases is
            ' synced below in both cases, so on Cancel it just takes the unchanged text.
            RemplirComboSocietes()
        End If
        strCheminBases = txtCheminBases.Text
    End Sub

    Private Sub btnCheminTeletrans_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheminTeletrans.Click
        FormOpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
        If FormOpenFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtCheminTeletrans.Text = FormOpenFileDialog.FileName
        End If
    End Sub

    Private Sub btnConfigXML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigXML.Click
        ' Only the XML file dialog below is actually shown by this handler.
        FolderBrowserDialog.SelectedPath = txtCheminConfigXML.Text

        FormOpenFileDialogConfigXML.InitialDirectory = My.Application.Info.DirectoryPath
        If FormOpenFileDialogConfigXML.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtCheminConfigXML.Text = FormOpenFileDialogConfigXML.FileName
        End If
    End Sub

    Private Sub chkIntegrationAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIntegrationAuto.CheckedChanged
        If chkIntegrationAuto.Checked Then
            chkEditionAuto.Visible = True
            ' Edition auto is unchecked in both branches, so every change to integration auto
            ' leaves it cleared and the user must tick it again.
            chkEditionAuto.Checked = False
        Else
            chkEditionAuto.Visible = False
            chkEditionAuto.Checked = False
        End If
    End Sub

    Private Sub chkSauvegarde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSauvegarde.CheckedChanged
        If chkSauvegarde.Checked Then
            lblCheminSauvegarde.Enabled = True
            txtCheminSauvegarde.Enabled = True
            btnCheminSauvegarde.Enabled = True
        Else
            lblCheminSauvegarde.Enabled = False
            txtCheminSauvegarde.Enabled = False
            btnCheminSauvegarde.Enabled = False
        End If
        If chkSauvegarde.Checked Then
            ' The trailing asterisk on the label follows the same checked state that enables the
            ' path controls above.
            lblCheminSauvegarde.Text = Traduire("Répertoire de sauvegarde : *")
        Else
            lblCheminSauvegarde.Text = Traduire("Répertoire de sauvegarde :")
        End If
    End Sub

    Private Sub radTeletransmission_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTeletransmission.CheckedChanged
        If radTeletransmission.Checked Then
            ' Disquette path and télétransmission fields are enabled the opposite way, so only the
            ' fields of the selected mode can be edited.
            txtCheminDisquette.Enabled = False
            txtCheminTeletrans.Enabled = True
            txtScenario.Enabled = True
        Else
            txtCheminDisquette.Enabled = True
            txtCheminTeletrans.Enabled = False
            txtScenario.Enabled = False
        End If
        If radTeletransmission.Checked Then
            radTeletransmission.Text = Traduire("Télétransmission : *")
        Else
            radTeletransmission.Text = Traduire("Télétransmission :")
        End If
    End Sub

    Private Sub btnTesteOutlook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTesteOutlook.Click
        Try
            Dim i As Integer
            Dim ol As Outlook.Application = CType(CreateObject("outlook.application"), Outlook.Application)
            Dim strVersion As String = ol.Version
            ' The major version is the text before the first dot, e.g. "16.0.0.1234" gives 16,
            ' which is at least 9. A version string without a dot makes Substring(0, -1) throw,
            ' and that lands in the Catch like a failed CreateObject.
            i = CInt(strVersion.Substring(0, strVersion.IndexOf(".")))
            If i >= 9 Then
                AlerteAfficherMessage(1118, "", "", "")
            Else
                ' The full version string is passed as the message's first argument.
                AlerteAfficherMessage(8126, strVersion, "", "")
            End If
        Catch ex As Exception
            AlerteAfficherMessage(8125, "", "", "")
        End Try
    End Sub

    Private Sub txtCheminBases_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCheminBases.Leave
        ' Runs on every exit from the box, so typed paths refresh the company list just as the
        ' browse button does.
        RemplirComboSocietes()
        strCheminBases = txtCheminBases.Text
    End Sub


    Private Sub btnAccesAuxRegles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccesAuxRegles.Click
        Dim _f As New FormConsultationReglesRapprochement
        ' The rules form is shown modally. Nothing is done with its result.
        _f.ShowDialog()
        If _f.DialogResult = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub radRapprochement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radRapprochement.CheckedChanged
        btnAccesAuxRegles.Enabled = radRapprochement.Checked
    End Sub

    Private Sub radIntegRemiseInactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radIntegRemiseInactive.CheckedChanged
        ' Only this radio's change event is handled, but both inactive and auto are tested, so the
        ' unknown-remittance option stays disabled and cleared in either mode.
        If radIntegRemiseInactive.Checked OrElse radIntegRemiseAuto.Checked Then
            chkIntegRemiseInconnu.Checked = False
            chkIntegRemiseInconnu.Enabled = False
        Else
            chkIntegRemiseInconnu.Enabled = True
        End If
    End Sub

    Private Sub cboEco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEco.SelectedIndexChanged
        ' The tooltip shows the full text of the selected entry.
        Me.Label12.ToolTip = Me.cboEco.Text
    End Sub

    Private Sub radDisquette_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDisquette.CheckedChanged
        If radDisquette.Checked Then
            radDisquette.Text = "Disquette : *"
        Else
            radDisquette.Text = "Disquette :"
        End If
    End Sub

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged, so setting Checked from code does not update the
    ''' path controls.
    ''' </summary>
    Private Sub chkConfigXML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkConfigXML.Click
        If chkConfigXML.Checked Then
            txtCheminConfigXML.Enabled = False
            btnConfigXML.Enabled = False
        Else
            txtCheminConfigXML.Enabled = True
            btnConfigXML.Enabled = True
        End If
    End Sub

    Private Sub FormParametrage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The combos are filled before any SelectedValue is assigned. Otherwise the stored codes
        ' would have no item to match.
        RemplirCombosInfosComplementaires()
        blnRemplirComboModules = False
        Try
            ' An empty global code selects the first item. If one assignment throws, the remaining
            ' combos in this Try are skipped and only the message is shown.
            If gstrCodeFrais <> "" Then
                cboFrais.SelectedValue = gstrCodeFrais
            Else
                cboFrais.SelectedIndex = 0
            End If

            If gstrModeReg <> "" Then
                cboModeReg.SelectedValue = gstrModeReg
            Else
                cboModeReg.SelectedIndex = 0
            End If

            If gstrCodeEco <> "" Then
                cboEco.SelectedValue = gstrCodeEco
            Else
                cboEco.SelectedIndex = 0
            End If
            If gstrIndiceDebitRemise <> "" Then
                cboIndiceRemise.SelectedValue = gstrIndiceDebitRemise
            Else
                cboIndiceRemise.SelectedIndex = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        RemplirComboSocietes()

        blnRemplirComboChemins = False
        ' The stored default company is applied only if the combo is enabled and the id is
        ' positive. Otherwise the first item is used, or no selection (-1) when the list is empty.
        If cboSocDefaut.Enabled AndAlso gintSocieteParDefautBPEuro > 0 Then
            Try
                cboSocDefaut.SelectedValue = gintSocieteParDefautBPEuro
            Catch ex As Exception
                MsgBox(ex.Message)
                ' After a failed assignment, the same fallback as the Else branch applies, so the
                ' combo never keeps a partial selection.
                If cboSocDefaut.Items.Count <> 0 Then
                    cboSocDefaut.SelectedIndex = 0
                Else
                    cboSocDefaut.SelectedIndex = -1
                End If
            End Try
        Else
            If cboSocDefaut.Items.Count <> 0 Then
                cboSocDefaut.SelectedIndex = 0
            Else
                cboSocDefaut.SelectedIndex = -1
            End If
        End If
    End Sub

	Private Sub chkECAutomatiserIntegrationEcrituresComptables_CheckedChanged(sender As Object, e As EventArgs) Handles chkECAutomatiserIntegrationEcrituresComptables.CheckedChanged
		' Anything other than Checked, including Indeterminate, disables and clears the validation
		' option.
		Select Case chkECAutomatiserIntegrationEcrituresComptables.CheckState
			Case CheckState.Checked
				chkECValiderPropositionIntegration.Enabled = True
			Case Else
				chkECValiderPropositionIntegration.Enabled = False
				chkECValiderPropositionIntegration.Checked = False
		End Select
	End Sub

	Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles sbAideControleBbanIban.Click
		ToolTipController1.ShowHint(Traduire("Contrôle uniquement la saisie des informations et non l'existence du compte"), String.Empty, DevExpress.Utils.ToolTipLocation.RightBottom)
	End Sub

	Private Sub cbeComportementControleBBan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeComportementControleBBan.SelectedIndexChanged
		' The report option needs both a behaviour other than the first entry and the before-send
		' check. The same expression is repeated in the check box handler, so a change to either
		' control re-evaluates it.
		ceControleBbanIbanAfficherRapport.Enabled = cbeComportementControleBBan.SelectedIndex <> 0 AndAlso ceControleBbanIbanAvantEnvoi.Checked
	End Sub

	Private Sub ceControleBbanIbanAvantEnvoi_CheckedChanged(sender As Object, e As EventArgs) Handles ceControleBbanIbanAvantEnvoi.CheckedChanged
		ceControleBbanIbanAfficherRapport.Enabled = cbeComportementControleBBan.SelectedIndex <> 0 AndAlso ceControleBbanIbanAvantEnvoi.Checked
		' The behaviour combo can only be changed while the before-send check is on.
		cbeComportementControleBBan.Enabled = ceControleBbanIbanAvantEnvoi.Checked
	End Sub

    Private Sub CheckEditRumAuto_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditRumAuto.CheckedChanged
        ' This handler and the next each set the other box to the opposite value, so exactly one
        ' of automatic RUM and manual reference ends up checked.
        CheckEditRefMan.Checked = Not CheckEditRumAuto.Checked
    End Sub

    Private Sub CheckEditRefMan_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditRefMan.CheckedChanged
        CheckEditRumAuto.Checked = Not CheckEditRefMan.Checked
        ' The generation button is usable only in manual reference mode.
        sbRefMan.Enabled = CheckEditRefMan.Checked
    End Sub

    Private Sub sbRefMan_Click(sender As Object, e As EventArgs) Handles sbRefMan.Click
        Using fGenRefMan As New FormGenerationReferenceMandat
            fGenRefMan.ShowDialog()

        End Using
    End Sub

    Private Sub radEcritureTotale_CheckedChanged(sender As Object, e As EventArgs) Handles radEcritureUnitaire.CheckedChanged
        ' Attached to radEcritureUnitaire despite its name. Together with the next handler it
        ' keeps the two options opposite.
        radEcritureTotale.Checked = Not radEcritureUnitaire.Checked
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles radEcritureTotale.CheckedChanged
        radEcritureUnitaire.Checked = Not radEcritureTotale.Checked
    End Sub

    Private Sub CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.CheckedChanged
        ' Restricting RUM matching to bank accounts locks the conflict combo and forces it back to
        ' its first entry. Unchecking only unlocks it and keeps the current selection.
        cbeConvSDDConflitNouveauCompte.Enabled = Not CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Checked
        If CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Checked Then
            cbeConvSDDConflitNouveauCompte.SelectedIndex = 0
        End If
    End Sub

    Private Sub DateExpiration_CheckedChanged(sender As Object, e As EventArgs) Handles DateExpiration.CheckedChanged
        If DateExpiration.Checked Then
            DateExpirationPanel.Enabled = True
        Else
            DateExpirationPanel.Enabled = False
        End If

    End Sub

    Private Sub chkSMRIntegrationAutomatique_CheckedChanged(sender As Object, e As EventArgs) Handles chkSMRIntegrationAutomatique.CheckedChanged
        ' The post-integration report option is hidden, not disabled, while automatic integration
        ' is off.
        chkSMRAfficherRapportApresIntegrationAutomatique.Visible = chkSMRIntegrationAutomatique.Checked
    End Sub

    Private Sub chkSMRArchiverReports_CheckedChanged(sender As Object, e As EventArgs) Handles chkSMRArchiverReports.CheckedChanged
        beSMRDossierArchivage.Enabled = chkSMRArchiverReports.Checked

    End Sub

    Private Sub beSMRDossierArchivage_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beSMRDossierArchivage.ButtonClick
        ' SelectedPath is not preset here, so the shared dialog opens on whatever folder it last
        ' held. Yes is accepted alongside OK.
        Select Case FolderBrowserDialog.ShowDialog()
            Case DialogResult.OK, DialogResult.Yes
                beSMRDossierArchivage.Text = Me.FolderBrowserDialog.SelectedPath
        End Select
    End Sub

    Private Sub beDossierDArchivage_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beDossierDArchivage.ButtonClick
        FolderBrowserDialog.SelectedPath = beDossierDArchivage.Text
        If FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            beDossierDArchivage.Text = FolderBrowserDialog.SelectedPath
        End If
    End Sub

    Private Sub chkArchivageReleves_CheckedChanged(sender As Object, e As EventArgs) Handles chkArchivageReleves.CheckedChanged
        Select Case chkArchivageReleves.CheckState
            Case CheckState.Checked
                Me.beDossierDArchivage.Enabled = True
                ' Each check rebuilds the default archive folder and discards any edited path,
                ' e.g. gstrCheminAFB "C:\Data" gives "C:\Data\Archive". Indeterminate matches
                ' neither case and changes nothing.
                beDossierDArchivage.Text = System.IO.Path.Combine(gstrCheminAFB, "Archive")
            Case CheckState.Unchecked
                Me.beDossierDArchivage.Enabled = False
                beDossierDArchivage.Text = String.Empty
        End Select
    End Sub

    Private Sub SQLServer_sbAddConnectionString_Click(sender As Object, e As EventArgs) Handles SQLServer_sbAddConnectionString.Click
        Using fAddConnectionString As New FormAjoutConnectionString
            fAddConnectionString.ShowDialog()
            ' The add dialog returns the built connection string through Tag. Tag stays Nothing
            ' when no string was produced, and the text box is then left as it was.
            If fAddConnectionString.Tag IsNot Nothing Then
                SQLServer_txtConnectionString.Text = CStr(fAddConnectionString.Tag)
            End If
        End Using
    End Sub

    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' An empty string is turned into an exception so the same Catch message reports it.
            If String.IsNullOrEmpty(SQLServer_txtConnectionString.Text) Then Throw New Exception("Veuillez renseigner une chaine de connexion")
            ' The builder parses the typed string and throws on a malformed one. The user id and
            ' password set next replace any credentials the text contained.
            Dim scsbSQLServer2016 As New SqlConnectionStringBuilder(SQLServer_txtConnectionString.Text)
            scsbSQLServer2016.UserID = "sa"
            scsbSQLServer2016.Password = getBddPassSQLServer()
            Dim connectionString As String = scsbSQLServer2016.ToString()
            Using sqlconSQLServer2016 As New SqlConnection(connectionString)
                ' The connection is opened only to prove it works, and Using closes it at once.
                sqlconSQLServer2016.Open()
                MessageBox.Show("Connexion réussie")
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur lors du test de connexion : " + ex.Message)
        End Try
    End Sub
End Class
