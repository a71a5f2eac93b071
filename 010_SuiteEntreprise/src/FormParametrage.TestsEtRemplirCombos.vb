' Records, compares and validates the settings shown in FormParametrage, and fills its lookup
' combos from database queries. SauvegarderDonneesClient takes a snapshot of 45 field values into
' the shared donnees array. TestModificationChamps rebuilds the same layout from the controls and
' compares it with that snapshot to detect unsaved edits, so both methods must keep identical
' indexes and identical overrides driven by blnRemplirComboModules and blnRemplirComboChemins.
' RemplirComboSocietes fills the default-company combo from whichever company database
' txtCheminBases points to, and may reset donnees(34) itself. TestChampsObligatoires and
' TestChemins each return a message code, 0 meaning success, after bringing the offending control
' into view.
#Region "Imports"
Imports TurboDLL.Operations

Imports System.IO
#End Region


Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes relatives à la sauvegarde des données client"
    ''' <summary>
    ''' Takes the reference snapshot that TestModificationChamps later compares against, so it
    ''' should run after the controls have been loaded with the stored settings.
    ''' </summary>
    Private Sub SauvegarderDonneesClient()

        Dim intCompteur As Integer
        ' "-1" is the same code as the "-- Désactivé --" row that RemplirComboSocietes places in
        ' the company combo, so no selection and the disabled choice store the same value.
        Dim strSocDefaut As String = "-1"

        If cboSocDefaut.SelectedValue IsNot Nothing Then
            strSocDefaut = TurboDLL.General.TransformeCStr(cboSocDefaut.SelectedValue, False, True)
        End If

        ' ReDim gives 45 slots, indexes 0 to 44, and discards any previous snapshot. Check boxes
        ' and radio buttons store their Checked state, and the sort combos at 35 to 38 store
        ' SelectedIndex, which is -1 when nothing is selected.
        ReDim donnees(44)
        donnees(0) = txtnumDureeHistorique.Text
        donnees(1) = txtnumDelaiSauvegarde.Text
        donnees(2) = txtDelaiRappel.Text
        donnees(3) = txtDelaiRappelPrelAuto.Text
        donnees(4) = txtCheminRemises.Text
        donnees(5) = txtCheminAfb.Text
        donnees(6) = txtCheminBases.Text
        donnees(7) = txtCheminTeletrans.Text
        donnees(8) = txtScenario.Text
        donnees(9) = txtCheminDisquette.Text
        donnees(10) = chkEditionSimplifiee.Checked
        donnees(11) = chkEquivalent.Checked
        donnees(12) = radTeletransmission.Checked
        donnees(13) = chkIntegrationAuto.Checked
        donnees(14) = chkEditionAuto.Checked
        donnees(15) = chkForcageIntegration.Checked
        donnees(16) = chkEditionRapp.Checked
        donnees(17) = chkLibellesComp.Checked
        donnees(18) = radSuppManuelle.Checked
        donnees(19) = chkSaisieAdresses.Checked
        donnees(20) = chkGenerationAuto.Checked
        donnees(21) = chkSauvegarde.Checked
        donnees(22) = txtCheminSauvegarde.Text
        donnees(23) = chkExtraitsVides.Checked
        donnees(24) = cboLangues.EditValue
        donnees(25) = cboEco.SelectedValue
        donnees(26) = cboFrais.SelectedValue
        donnees(27) = cboModeReg.SelectedValue
        donnees(28) = radMailDefaut.Checked
        donnees(29) = chkTurboUpdateAuto.Checked
        donnees(30) = cboIndiceRemise.SelectedValue
        donnees(31) = radTypeEcritureGroupe.Checked
        donnees(32) = chkEditionDetailleeTrans.Checked
        donnees(33) = chkSaisieIBANobligatoire.Checked
        donnees(34) = strSocDefaut
        donnees(35) = cboTriBordereaux1.SelectedIndex
        donnees(36) = cboTriBordereauxOrdre1.SelectedIndex
        donnees(37) = cboTriBordereaux2.SelectedIndex
        donnees(38) = cboTriBordereauxOrdre2.SelectedIndex
        donnees(39) = radIntegRemiseInactive.Checked
        donnees(40) = radIntegRemiseManuelle.Checked
        donnees(41) = radIntegRemiseAuto.Checked
        donnees(42) = chkIntegRemiseInconnu.Checked
        donnees(43) = chkConfigXML.Checked
        donnees(44) = txtCheminConfigXML.Text

        ' When this flag is set, the module-related entries are read from the General globals
        ' instead of the combos. TestModificationChamps applies the same substitution, so these
        ' entries compare equal unless the globals themselves change.
        If blnRemplirComboModules = True Then
            donnees(25) = General.gstrCodeEco
            donnees(26) = General.gstrCodeFrais
            donnees(27) = General.gstrModeReg
            donnees(30) = General.gstrIndiceDebitRemise
            donnees(33) = General.gblnSaisieIBANObligatoire
        End If

        ' The stored default company is replaced by General.gintSocieteParDefautBPEuro only when
        ' the combo is enabled and the paths flag is set. The same double condition is repeated in
        ' TestModificationChamps.
        If cboSocDefaut.Enabled = True Then
            If blnRemplirComboChemins = True Then
                donnees(34) = General.gintSocieteParDefautBPEuro.ToString
            End If
        End If

        'teste l'existence des variables de sauvegarde des données client, si elles n'existent pas sauvegarde une chaine vide
        For intCompteur = 0 To donnees.Length - 1
            ' Empty controls and unselected combos yield Nothing, so every slot is made "" here.
            ' This lets the later ToUpper comparison run on every index without a null value.
            If donnees(intCompteur) Is Nothing Then donnees(intCompteur) = ""

        Next intCompteur

    End Sub
#End Region

#Region "Méthodes relatives au remplissage des comboboxes"

    ''' <summary>
    ''' Fills the four international transfer combos, each through
    ''' VirementsInternationauxRemplirComboInfosComp with a query that returns CODE and LIBELLE2. In
    ''' the economic and discount queries, LIBELLE2 is built as "CODE - LIBELLE" so the code shows
    ''' beside the label.
    ''' </summary>
    Private Sub RemplirCombosInfosComplementaires()
        Dim strRequete As String
        'Remplit la combo éco.
        strRequete = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE ORDER BY CODE;"
        VirementsInternationauxRemplirComboInfosComp(strRequete, cboEco)

        'remplit la combo frais
        strRequete = "SELECT CODE, LIBELLE AS LIBELLE2 " & _
                     " FROM CODE_FRAIS ORDER BY CODE;"
        VirementsInternationauxRemplirComboInfosComp(strRequete, cboFrais)

        'remplit la combo mode règl.
        strRequete = "SELECT CODE, LIBELLE AS LIBELLE2 " & _
                     " FROM CODE_REGLEMENT ORDER BY CODE;"
        VirementsInternationauxRemplirComboInfosComp(strRequete, cboModeReg)

        'remplit la combo Indice Remise
        strRequete = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 " & _
                     " FROM TYPE_DEBIT_VIRINT ORDER BY CODE;"
        VirementsInternationauxRemplirComboInfosComp(strRequete, cboIndiceRemise)
    End Sub

    ''' <summary>
    ''' Rebuilds the default-company combo from the company table of the database folder in
    ''' txtCheminBases, always putting a -1 "disabled" row first.
    ''' </summary>
    Private Sub RemplirComboSocietes()

        'Test si les chemins ont été modifiés, si oui, remplir la combobox
        If blnRemplirComboChemins = False And strCheminBases = txtCheminBases.Text Then Exit Sub

        Dim Dtc1 As System.Data.DataColumn
        Dim Dtc2 As System.Data.DataColumn

        Dim DRW1 As System.Data.DataRow
        Dim DRW2 As System.Data.DataRow

        Dim DTT As System.Data.DataTable
        Dim DTR As DataTable
        Dim strRequete, strConnexionBase As String

        DTT = New System.Data.DataTable

        'management des Colonnes
        Dtc1 = New DataColumn
        ' SOC_CODE is typed Int32 so that the -1 marker row and the codes read from SOCIETE share
        ' one value type as the combo's ValueMember.
        Dtc1.DataType = System.Type.GetType("System.Int32")
        Dtc1.ColumnName = "SOC_CODE"
        DTT.Columns.Add(Dtc1)

        Dtc2 = New DataColumn
        Dtc2.DataType = System.Type.GetType("System.String")
        Dtc2.ColumnName = "SOC_NOM"
        DTT.Columns.Add(Dtc2)

        'management des Lignes
        DRW1 = DTT.NewRow
        DTR = New DataTable

        'Lignes Supplémentaires Sociétés désactivées
        Dim drNew As DataRow
        ' This row is added before any query result, so it stays at the top while the companies
        ' follow in the SOC_NOM order of the query.
        drNew = DTT.NewRow
        drNew.Item(0) = -1
        drNew.Item(1) = "-- Désactivé --"
        DTT.Rows.Add(drNew)

        'Remplissage des lignes
        If txtCheminBases.Text.ToUpper = TurboDLL.BaseDeDonnees.gstrCheminDonnees.ToUpper Then
            strRequete = "SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_NOM;"
            ' Passes the module's BDD() and no connection, so the query runs against the database
            ' the application already uses.
            DTR = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

            For Each Drw2 In DTR.Rows
                DRW1 = DTT.NewRow
                DRW1.Item("SOC_CODE") = Drw2.Item("SOC_CODE")
                DRW1.Item("SOC_NOM") = Drw2.Item("SOC_NOM")
                DTT.Rows.Add(DRW1)
            Next

            If DTT IsNot Nothing Then
                cboSocDefaut.DataSource = DTT
                cboSocDefaut.DisplayMember = "SOC_NOM"
                cboSocDefaut.ValueMember = "SOC_CODE"
            End If
        ElseIf TestPresenceRepertoire(txtCheminBases.Text.Trim) = True Then
            If File.Exists(Path.Combine(txtCheminBases.Text.Trim(), "SE_SOCW.accdb")) Then
                Dim cnBases As OleDbConnection = Nothing
                Try

                    ' Builds a password-protected ACE OLEDB connection string to SE_SOCW.accdb in
                    ' the typed folder. The Mode value comes from
                    ' ADODB.ConnectModeEnum.adModeReadWrite.
                    strConnexionBase = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & _
                                        Path.Combine(txtCheminBases.Text, "SE_SOCW.accdb") & _
                                        ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                        ";Persist Security Info=False"

                    'ouverture de connexion sur la bases de données
                    cnBases = New OleDbConnection(strConnexionBase)

                    'ouverture de la connexion et paralétrage
                    cnBases.Open()

                    strRequete = "SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_NOM;"
                    ' Passes "-1" in place of a module name and passes the connection opened just
                    ' above, so the query reads the typed folder's file rather than the current
                    ' database.
                    DTR = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, "-1", False, cnBases, -1, Nothing, Nothing)

                    For Each Drw2 In DTR.Rows
                        DRW1 = DTT.NewRow
                        DRW1.Item("SOC_CODE") = Drw2.Item("SOC_CODE")
                        DRW1.Item("SOC_NOM") = Drw2.Item("SOC_NOM")
                        DTT.Rows.Add(DRW1)
                    Next

                    If DTT IsNot Nothing Then
                        cboSocDefaut.DataSource = DTT
                        cboSocDefaut.DisplayMember = "SOC_NOM"
                        cboSocDefaut.ValueMember = "SOC_CODE"
                    End If
                Catch ex As System.Exception
                    ' Any failure while opening or reading shows message 8330 and leaves the combo
                    ' empty, with the saved company reset to "-1".
                    Alerte1.AlerteAfficherMessage(8330, "", "", "")
                    cboSocDefaut.DataSource = Nothing
                    cboSocDefaut.ResetText()
                    cboSocDefaut.SelectedIndex = -1
                    ' Writing "-1" into the snapshot keeps it consistent with the empty combo,
                    ' which SauvegarderDonneesClient and TestModificationChamps also record as
                    ' "-1".
                    donnees(34) = "-1"
                End Try

                ' The connection is closed outside the Try block, so it is also closed when the
                ' read succeeds.
                If cnBases.State = ConnectionState.Open Then
                    cnBases.Close()
                End If
            Else
                cboSocDefaut.DataSource = Nothing
                cboSocDefaut.ResetText()
                cboSocDefaut.SelectedIndex = -1
                donnees(34) = "-1"
            End If
        Else
            cboSocDefaut.DataSource = Nothing
            cboSocDefaut.ResetText()
            cboSocDefaut.SelectedIndex = -1
            donnees(34) = "-1"
        End If

    End Sub
#End Region

#Region "Méthodes relatives à la comparaison entre un Etat et les Données Sauvegardées"
    ''' <summary>
    ''' Returns True as soon as one current value differs from the snapshot in donnees, and False
    ''' when all 45 match. SauvegarderDonneesClient must therefore have run first, or donnees would
    ''' not hold the expected 45 entries.
    ''' </summary>
    Private Function TestModificationChamps() As Boolean
        Dim intCompteur As Integer
        Dim strSocDefaut As String = "-1"

        ' The selected value is converted twice, once for the test and once for the assignment.
        ' Without a value, "-1" is kept, matching the default used in SauvegarderDonneesClient.
        If TurboDLL.General.TransformeCStr(cboSocDefaut.SelectedValue, False, True) IsNot Nothing Then
            strSocDefaut = TurboDLL.General.TransformeCStr(cboSocDefaut.SelectedValue, False, True)
        End If

        ' This array must follow the same index layout as donnees in SauvegarderDonneesClient,
        ' since the two are compared entry by entry. Indexes 0 to 44 are filled here.
        Dim donneesApresTest(44) As String

        donneesApresTest(0) = txtnumDureeHistorique.Text
        donneesApresTest(1) = txtnumDelaiSauvegarde.Text
        donneesApresTest(2) = txtDelaiRappel.Text
        donneesApresTest(3) = txtDelaiRappelPrelAuto.Text
        donneesApresTest(4) = txtCheminRemises.Text
        donneesApresTest(5) = txtCheminAfb.Text
        donneesApresTest(6) = txtCheminBases.Text
        donneesApresTest(7) = txtCheminTeletrans.Text
        donneesApresTest(8) = txtScenario.Text
        donneesApresTest(9) = txtCheminDisquette.Text
        donneesApresTest(10) = chkEditionSimplifiee.Checked
        donneesApresTest(11) = chkEquivalent.Checked
        donneesApresTest(12) = radTeletransmission.Checked
        donneesApresTest(13) = chkIntegrationAuto.Checked
        donneesApresTest(14) = chkEditionAuto.Checked
        donneesApresTest(15) = chkForcageIntegration.Checked
        donneesApresTest(16) = chkEditionRapp.Checked
        donneesApresTest(17) = chkLibellesComp.Checked
        donneesApresTest(18) = radSuppManuelle.Checked
        donneesApresTest(19) = chkSaisieAdresses.Checked
        donneesApresTest(20) = chkGenerationAuto.Checked
        donneesApresTest(21) = chkSauvegarde.Checked
        donneesApresTest(22) = txtCheminSauvegarde.Text
        donneesApresTest(23) = chkExtraitsVides.Checked
        donneesApresTest(24) = cboLangues.EditValue
        donneesApresTest(25) = cboEco.SelectedValue
        donneesApresTest(26) = cboFrais.SelectedValue
        donneesApresTest(27) = cboModeReg.SelectedValue
        donneesApresTest(28) = radMailDefaut.Checked
        donneesApresTest(29) = chkTurboUpdateAuto.Checked
        donneesApresTest(30) = cboIndiceRemise.SelectedValue
        donneesApresTest(31) = radTypeEcritureGroupe.Checked
        donneesApresTest(32) = chkEditionDetailleeTrans.Checked
        donneesApresTest(33) = chkSaisieIBANobligatoire.Checked
        donneesApresTest(34) = strSocDefaut
        donneesApresTest(35) = cboTriBordereaux1.SelectedIndex
        donneesApresTest(36) = cboTriBordereauxOrdre1.SelectedIndex
        donneesApresTest(37) = cboTriBordereaux2.SelectedIndex
        donneesApresTest(38) = cboTriBordereauxOrdre2.SelectedIndex
        donneesApresTest(39) = radIntegRemiseInactive.Checked
        donneesApresTest(40) = radIntegRemiseManuelle.Checked
        donneesApresTest(41) = radIntegRemiseAuto.Checked
        donneesApresTest(42) = chkIntegRemiseInconnu.Checked
        donneesApresTest(43) = chkConfigXML.Checked
        donneesApresTest(44) = txtCheminConfigXML.Text

        ' This repeats the overrides of SauvegarderDonneesClient exactly. If the two sets drift
        ' apart, an untouched form would report changes.
        If blnRemplirComboModules = True Then
            donneesApresTest(25) = General.gstrCodeEco
            donneesApresTest(26) = General.gstrCodeFrais
            donneesApresTest(27) = General.gstrModeReg
            donneesApresTest(30) = General.gstrIndiceDebitRemise
            donneesApresTest(33) = General.gblnSaisieIBANObligatoire
        End If

        If cboSocDefaut.Enabled = True Then
            If blnRemplirComboChemins = True Then
                donneesApresTest(34) = General.gintSocieteParDefautBPEuro.ToString
            End If
        End If

        'teste l'existence des variables de sauvegarde des données client, si elles n'existent pas sauvegarde une chaine vide
        For intCompteur = 0 To donneesApresTest.Length - 1
            If donneesApresTest(intCompteur) Is Nothing Then donneesApresTest(intCompteur) = ""
        Next intCompteur

        ' The comparison ignores case, so "c:\Bases" against a stored "C:\BASES" counts as
        ' unchanged. Booleans compare through their text form, such as "True" against "True".
        For intCompteur = 0 To donneesApresTest.Length - 1
            If donnees(intCompteur).ToUpper <> donneesApresTest(intCompteur).ToUpper Then Return True
        Next intCompteur

        Return False

    End Function

#End Region

#Region "Méthodes relatives aux Tests de présence des champs obligatoires"
    ''' <summary>
    ''' Checks required fields in a fixed order and stops at the first failure. It switches to that
    ''' field's tab, focuses the field and returns its message code; 0 means every check passed. For
    ''' example, if both the AFB and database paths are empty, 5402 is returned because txtCheminAfb
    ''' is tested first.
    ''' </summary>
    Private Function TestChampsObligatoires() As Integer
        If txtnumDureeHistorique.Text.Trim = "" AndAlso Not IsNumeric(txtnumDureeHistorique.Text) Then
            XtraTabControl.SelectedTabPage = XtraTabPageGeneral
            txtnumDureeHistorique.Focus()
            Return 5407
        ElseIf txtnumDelaiSauvegarde.Text.Trim = "" AndAlso Not IsNumeric(txtnumDelaiSauvegarde.Text) Then
            XtraTabControl.SelectedTabPage = XtraTabPageGeneral
            txtnumDelaiSauvegarde.Focus()
            Return 5408
        ElseIf txtDelaiRappel.Text.Trim = "" AndAlso Not IsNumeric(txtDelaiRappel.Text) Then
            XtraTabControl.SelectedTabPage = XtraTabPageGeneral
            txtDelaiRappel.Focus()
            Return 5409
        ElseIf txtDelaiRappelPrelAuto.Text.Trim = "" Then
            XtraTabControl.SelectedTabPage = XtraXtraTabPageAutreModule
            txtDelaiRappelPrelAuto.Focus()
            Return 5409
        ElseIf txtCheminAfb.Text.Trim = "" Then
            XtraTabControl.SelectedTabPage = XtraTabPageChemin
            txtCheminAfb.Focus()
            Return 5402
        ElseIf txtCheminBases.Text.Trim = "" Then
            XtraTabControl.SelectedTabPage = XtraTabPageChemin
            txtCheminBases.Focus()
            Return 5400
        ElseIf txtCheminRemises.Text.Trim = "" Then
            XtraTabControl.SelectedTabPage = XtraTabPageChemin
            txtCheminRemises.Focus()
            Return 5401
        ElseIf radTeletransmission.Checked = True And txtCheminTeletrans.Text.Trim = "" Then
            XtraTabControl.SelectedTabPage = XtraTabPageChemin
            txtCheminTeletrans.Focus()
            Return 5403
        ElseIf radDisquette.Checked = True And txtCheminDisquette.Text.Trim = "" Then
            XtraTabControl.SelectedTabPage = XtraTabPageChemin
            txtCheminDisquette.Focus()
            Return 5404
        ElseIf chkSauvegarde.Checked = True AndAlso (txtCheminSauvegarde.Text.Trim = "") Then
            XtraTabControl.SelectedTabPage = XtraTabPageGeneral
            txtCheminSauvegarde.Focus()
            Return 5405
        ElseIf cboTriBordereaux1.SelectedIndex = cboTriBordereaux2.SelectedIndex Then 'Interdiction de choisir un critère de tri identique pour le premier et second tri
            XtraTabControl.SelectedTabPage = XtraTabPageGeneral
            cboTriBordereaux1.Focus()
            Return 5406
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Checks that the configured locations exist on disk, in order, and returns the code of the
    ''' first one missing, or 0. Unlike TestChampsObligatoires, it does not change the selected tab.
    ''' </summary>
    Private Function TestChemins() As Integer
        If TestPresenceRepertoire(txtCheminBases.Text.Trim) = False Then
            txtCheminBases.Focus()
            Return 8316
        ElseIf TurboDLL.BaseDeDonnees.TestPresenceBaseDeDonnees(txtCheminBases.Text.Trim, True, True) = False Then
            txtCheminBases.Focus()
            Return 8300
        ElseIf TestPresenceRepertoire(txtCheminAfb.Text.Trim) = False Then
            txtCheminAfb.Focus()
            Return 8318
        ElseIf TestPresenceRepertoire(txtCheminRemises.Text.Trim) = False Then
            txtCheminRemises.Focus()
            Return 8317
        ElseIf chkSauvegarde.Checked = True AndAlso TestPresenceRepertoire(txtCheminSauvegarde.Text.Trim) = False Then
            txtCheminSauvegarde.Focus()
            Return 8325
        ElseIf chkConfigXML.Checked AndAlso TestPresenceFichier(txtCheminConfigXML.Text.Trim) = False Then
            txtCheminConfigXML.Focus()
            Return 8339
        ElseIf radTeletransmission.Checked = True Then
            If TestPresenceFichier(txtCheminTeletrans.Text.Trim) = False Then
                txtCheminTeletrans.Focus()
                Return 8319
            End If
        Else 'Contrôle sur le lecteur disquette
            ' In every other mode, the diskette path is compared, after trimming, with these bare
            ' two-character drive names. Code 8320 is returned only when no entry matches; for
            ' example "A:" passes, while "A:\" matches none and returns 8320.
            Dim strLecteursDisquetteInterdits As String() = {"A:", "B:", "C:", "D:", "E:", "F:", "G:", "H:", "I:", "J:", "K:", "L:", "M:", "N:", "O:", "P:", "Q:", "R:", "S:", "T:", "U:", "V:", "W:", "X:", "Y:", "Z:"}
            Dim blnOk As Boolean = True

            For intBcl As Integer = 0 To strLecteursDisquetteInterdits.Length - 1
                If txtCheminDisquette.Text.Trim = strLecteursDisquetteInterdits(intBcl) Then
                    blnOk = False
                    Exit For
                End If
            Next
            If blnOk = True Then
                txtCheminDisquette.Focus()
                Return 8320
            End If
        End If

        Return 0

    End Function
#End Region

#Region "Méthode test présence fichier ou répertoire"
    ''' <summary>
    ''' Returns File.Exists for the given path. TestChemins uses it for the transmission and XML
    ''' configuration files.
    ''' </summary>
    Public Function TestPresenceFichier(ByVal strFichier As String) As Boolean
        If File.Exists(strFichier) = False Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns the result of Directory.Exists through a String return type. Callers compare that
    ''' result with True or False.
    ''' </summary>
    Public Function TestPresenceRepertoire(ByVal strRepertoire As String) As String
        If Directory.Exists(strRepertoire) = False Then
            Return (False)
        Else
            Return (True)
        End If
    End Function

#End Region

#Region "Evènements Formulaire"

    ''' <summary>
    ''' Turns Enter into Tab, so pressing Enter moves focus to the next control instead of
    ''' activating anything.
    ''' </summary>
    Private Sub FormParametrage_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Emulation du TAB en appuyant sur ENTREE
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Sets the help context to the settings page, then hands the help request to the main form's
    ''' handler.
    ''' </summary>
    Private Sub FormParametrage_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Aide.AideMajParametres("-1", "", "PARAMETRAGE")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
#End Region


End Class
