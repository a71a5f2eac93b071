''' <summary>
''' Sets the path and format of the accounting-entry files to integrate, counts how many match and
''' how many are integrable, and edits two key/value association tables kept in a serialized file
''' under the data folder. Load runs in a fixed order: format list, INI settings, a first count, the
''' code lookups, the association file into the working dictionaries, and then the grids. The
''' blnChargement flag mutes the change handlers during that sequence and is cleared before the
''' trailing empty grid rows are added. SauvegardeDictionnaires rebuilds the dictionaries from the
''' grid rows and writes the shared General.gAssociationsEcrituresComptables object, both on OK and
''' on closing.
''' </summary>
Public Class FormParametrageIntegrationEcrituresComptables
    ''' <summary>
    ''' Opened in Load on bpeuro.ini in the application folder. It must exist before
    ''' ChargerParametres and EnregistrerParametres, which both use the
    ''' "IntegrationEcrituresComptables" section with the keys Chemin and Format.
    ''' </summary>
    Dim BPEuroINI As TurboDLL.GestionDesFichiersIni.GestionFichierIni

    ''' <summary>
    ''' Message shown by SimpleButton2. It is cleared at the start of each CalculerResultat and
    ''' passed to every integrability check that run makes.
    ''' </summary>
    Private _strLastErreur As String = String.Empty

    ''' <summary>
    ''' True when the association file exists but could not be read, so it is not overwritten.
    ''' </summary>
    Private _blnFichierAssociationsIllisible As Boolean = False

    ''' <summary>
    ''' True only inside Load's setup sequence. While it is set, the EditValueChanged handler and
    ''' both AjouterLigneVide methods return at once, so refilling the tables triggers no recount
    ''' and adds no empty rows.
    ''' </summary>
    Private blnChargement As Boolean = False

    ''' <summary>
    ''' Working association dictionaries, one per grid. ChargerAssociations fills them from the
    ''' definition for the current data folder. SauvegardeDictionnaires refills them from the grid
    ''' rows before writing them back.
    ''' </summary>
    Private gDictionaryComptes As New SerializableDictionary(Of String, String)
    Private gDictionaryOperations As New SerializableDictionary(Of String, String)

    ''' <summary>
    ''' Code-to-label lookups filled once in RemplirDictionnaires and read only by RecupLibelleOpe
    ''' and RecupDosIntitule.
    ''' </summary>
    Private DictionnaireDesComptes As New System.Collections.Generic.Dictionary(Of String, String)
    Private DictionnaireDesOperations As New System.Collections.Generic.Dictionary(Of String, String)

    ''' <summary>
    ''' Set by the FocusedRowChanged handlers when the newly focused row has both cells empty. The
    ''' matching AjouterLigneVide method consumes it once that row gets a value.
    ''' </summary>
    Private _blnSurLigneVideOperation As Boolean = False
    Private _blnSurLigneVideCompte As Boolean = False

    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        'Variable d'environnement
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau

        'Affichage du logo
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        ' Runs after every control has been set up, so the translation pass sees the whole form.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormAPropos_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        'Aide sur la fiche
        General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_INTEGRATION_ECRITURES_COMPTABLES
        Aide.AideMajParametres("-1", "", "REL_PARAM_INTEGRATION_ECRITURES_COMPTABLES")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub ChargementForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneralAfficherForm(Me)
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.Icon = General.IconeSuiteEntreprise

        ' Raised before anything is loaded. ChargerParametres and the table refills below would
        ' otherwise fire the change handlers and grid events mid-load.
        blnChargement = True

        ' Created here rather than in New, just before ChargerParametres, which is its first
        ' reader.
        BPEuroINI = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        '------- Initialisation du dictionnaire
        remplirCBEFormats()

        'Récupération des paramètres
        ChargerParametres()

        ' Chargement du résultat
        CalculerResultat()

        'Charger les associations stockées dans les binaires
        RemplirDictionnaires()

        'Puis préparer l'affichage avec les 2 lookup des Grids
        PreparerLookUpEdit()
        ' PreparerLookUpEdit binds the two lookups to DataTableComptes and
        ' DataTableCodesOperations first. This call then clears and refills those same tables, so
        ' the bound editors show the new rows.
        RemplirLookUpEdit()

        ' Must come before AfficherAssociations, which only copies whatever the working
        ' dictionaries hold into the grid tables.
        ChargerAssociations()

        AfficherAssociations()

        ' Cleared before AjouterAssociationsVides. With the flag still set, both AjouterLigneVide
        ' methods would exit without adding the trailing empty row.
        blnChargement = False

        AjouterAssociationsVides()
        ' The hint opened by SimpleButton2 closes when clicked.
        ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.True


    End Sub

    Private Sub AjouterAssociationsVides()

        AjouterLigneVideCompte()

        AjouterLigneVideOperation()

    End Sub

    ''' <summary>
    ''' Operations are keyed by ECR_CODEOPE with the value "code - label", the same text the
    ''' operations lookup displays. For example, code VIR with label Virement gives "VIR -
    ''' Virement". Accounts are keyed by DOS_CODE with DOS_INTITULE as the value. The two queries
    ''' read different databases: BPEURO for operations and the société module's database for
    ''' accounts.
    ''' </summary>
    Private Sub RemplirDictionnaires()

        Dim strRequete As String
        Dim dtTempo As DataTable
        Dim dRow As DataRow

        strRequete = "SELECT * FROM OPERATION ORDER BY ECR_LIBOPE ASC"
        dtTempo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        For Each dRow In dtTempo.Rows
            DictionnaireDesOperations.Add(dRow("ECR_CODEOPE").ToString, dRow("ECR_CODEOPE") & " - " & dRow("ECR_LIBOPE"))
        Next

        strRequete = "SELECT DOS_CODE, DOS_INTITULE FROM DOMICILIATION_SOCIETE ORDER BY DOS_INTITULE ASC "
        dtTempo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        For Each dRow In dtTempo.Rows
            DictionnaireDesComptes.Add(dRow("DOS_CODE").ToString, dRow("DOS_INTITULE").ToString)
        Next


    End Sub

    Private Sub RemplirLookUpEdit()

        RemplirLookUpEditOperations()
        RemplirLookUpEditComptes()

    End Sub

    ''' <summary>
    ''' Clears DataTableCodesOperations and refills it from the same OPERATION query as
    ''' RemplirDictionnaires. Each row gets the displayed "code - label" text and the bare code as
    ''' the stored value.
    ''' </summary>
    Private Sub RemplirLookUpEditOperations()
        Dim strRequete As String
        Dim dtTempo As DataTable
        Dim dRowTemp As DataRow
        Dim dRow As DataRow

        DataTableCodesOperations.Clear()
        strRequete = "SELECT * FROM OPERATION ORDER BY ECR_LIBOPE ASC"
        dtTempo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        For Each dRowTemp In dtTempo.Rows
            dRow = DataTableCodesOperations.NewRow
            dRow("LIBELLE_OPERATION") = dRowTemp("ECR_CODEOPE") & " - " & dRowTemp("ECR_LIBOPE")
            dRow("CODE_OPERATION") = dRowTemp("ECR_CODEOPE")
            DataTableCodesOperations.Rows.Add(dRow)
        Next

    End Sub

    ''' <summary>
    ''' Clears DataTableComptes and refills it so the lookup displays DOS_INTITULE and stores
    ''' DOS_CODE.
    ''' </summary>
    Private Sub RemplirLookUpEditComptes()

        Dim strRequete As String
        Dim dtTempo As DataTable
        Dim dRowTemp As DataRow
        Dim dRow As DataRow

        DataTableComptes.Clear()
        strRequete = "SELECT DOS_CODE, DOS_INTITULE FROM DOMICILIATION_SOCIETE ORDER BY DOS_INTITULE ASC "
        dtTempo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        For Each dRowTemp In dtTempo.Rows
            dRow = DataTableComptes.NewRow
            dRow("DOS_INTITULE") = dRowTemp("DOS_INTITULE")
            dRow("DOS_CODE") = dRowTemp("DOS_CODE")
            DataTableComptes.Rows.Add(dRow)
        Next

    End Sub

    ''' <summary>
    ''' Binds each lookup to its DataTable, naming the displayed and stored columns. It must run
    ''' before the grids show associations, so stored codes can be shown through their labels.
    ''' </summary>
    Private Sub PreparerLookUpEdit()

        lueComptes.DataSource = DataTableComptes
        lueComptes.DisplayMember = "DOS_INTITULE"
        lueComptes.ValueMember = "DOS_CODE"
        lueComptes.ShowFooter = False
        lueComptes.ShowHeader = False

        lueCodesOperations.DataSource = DataTableCodesOperations
        lueCodesOperations.DisplayMember = "LIBELLE_OPERATION"
        lueCodesOperations.ValueMember = "CODE_OPERATION"
        lueCodesOperations.ShowFooter = False
        lueCodesOperations.ShowHeader = False

    End Sub
    ''' <summary>
    ''' Empties both working dictionaries, then deserializes the association file into the shared
    ''' global and picks the definition keyed by the current data folder. When no definition
    ''' matches, the dictionaries stay empty. Any exception lands in the Catch.
    ''' </summary>
    Private Sub ChargerAssociations()

        Try
            gDictionaryComptes.Clear()
            gDictionaryOperations.Clear()

            Dim nom_fichier As String

            'Utiliser le fichier de config qui existe
            nom_fichier = IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, General.FICHIER_CONFIGURATION_ECRITURES_COMPTABLES)

            'Désérialisation du fichier d'association
            General.gAssociationsEcrituresComptables = Serialisation.DeserialiserObjetFromFile(nom_fichier, GetType(Formats_Integration))
            ' One file can hold definitions for several data folders. getAssociation selects the
            ' one for gstrCheminDonnees, and the others are kept untouched when the whole object
            ' is written back.
            Dim laDefinition As Definition = General.gAssociationsEcrituresComptables.getAssociation(TurboDLL.BaseDeDonnees.gstrCheminDonnees)
            If Not IsNothing(laDefinition) Then
                gDictionaryComptes = laDefinition.AssociationsComptes
                gDictionaryOperations = laDefinition.AssociationsOperations
            End If

        Catch ex As Exception
            '----- Problème lors de la désérialisation, on prépare un fichier avec elements vides
            _blnFichierAssociationsIllisible = IO.File.Exists(IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, General.FICHIER_CONFIGURATION_ECRITURES_COMPTABLES))
            ' Wraps the two working dictionaries, normally still empty from the Clear at the top,
            ' as the definition for the current data folder.
            Dim xDef As New Definition(TurboDLL.BaseDeDonnees.gstrCheminDonnees, gDictionaryComptes, gDictionaryOperations)
            ' Any failure above, including a missing file or a null result, replaces the global
            ' with one empty definition for the current data path. Nothing is written to disk
            ' until SauvegardeDictionnaires runs, and nothing at all when the file exists.
            General.gAssociationsEcrituresComptables = New Formats_Integration
            General.gAssociationsEcrituresComptables.AjouterAssociation(xDef)
        End Try

    End Sub

    Private Sub AfficherAssociations()

        AfficherAssociationsComptes()
        AfficherAssociationsOperations()

    End Sub

    ''' <summary>
    ''' Rebinds the grid and then rebuilds DT_ASSOCIATIONS_COMPTES with one row per dictionary pair,
    ''' in the dictionary's enumeration order. BeginLoadData and EndLoadData bracket the bulk load.
    ''' blnChargement is still True here, so the RowChanged handler on this table adds no empty row.
    ''' </summary>
    Private Sub AfficherAssociationsComptes()

        Try
            gcComptes.DataSource = DT_ASSOCIATIONS_COMPTES
        Catch ex As Exception

        End Try


        gcComptes.DataSource = DT_ASSOCIATIONS_COMPTES
        DT_ASSOCIATIONS_COMPTES.BeginLoadData()
        DT_ASSOCIATIONS_COMPTES.Clear()
        Dim dRow As DataRow
        Dim strCleCompte, strValeurCompte As String
        For Each strCleCompte In gDictionaryComptes.Keys
            strValeurCompte = gDictionaryComptes.Item(strCleCompte)
            dRow = DT_ASSOCIATIONS_COMPTES.NewRow
            dRow("CLE_COMPTE") = strCleCompte
            dRow("VALEUR_COMPTE") = strValeurCompte
            DT_ASSOCIATIONS_COMPTES.Rows.Add(dRow)
        Next

        DT_ASSOCIATIONS_COMPTES.EndLoadData()


    End Sub

    ''' <summary>
    ''' Returns the "code - label" text for an operation code, or an empty string when the code was
    ''' not returned by the OPERATION query.
    ''' </summary>
    Private Function RecupLibelleOpe(ByVal strCodeOpePP As String) As String

        If DictionnaireDesOperations.ContainsKey(strCodeOpePP) = True Then
            RecupLibelleOpe = DictionnaireDesOperations.Item(strCodeOpePP)
        Else
            RecupLibelleOpe = ""
        End If
    End Function

    ''' <summary>
    ''' Returns the DOS_INTITULE for an account code, or an empty string when the code is unknown.
    ''' </summary>
    Private Function RecupDosIntitule(ByVal strDosCodePP As String) As String
        If DictionnaireDesComptes.ContainsKey(strDosCodePP) = True Then
            RecupDosIntitule = DictionnaireDesComptes.Item(strDosCodePP)
        Else
            RecupDosIntitule = ""
        End If

    End Function
    ''' <summary>
    ''' Same rebuild as AfficherAssociationsComptes, applied to the operation associations and their
    ''' grid.
    ''' </summary>
    Private Sub AfficherAssociationsOperations()

        gcOperations.DataSource = DT_ASSOCIATIONS_OPERATIONS
        DT_ASSOCIATIONS_OPERATIONS.BeginLoadData()
        DT_ASSOCIATIONS_OPERATIONS.Clear()
        Dim dRow As DataRow
        Dim strCleOperation, strValeurOperation As String
        For Each strCleOperation In gDictionaryOperations.Keys
            strValeurOperation = gDictionaryOperations.Item(strCleOperation)
            dRow = DT_ASSOCIATIONS_OPERATIONS.NewRow
            dRow("CLE_OPERATION") = strCleOperation
            dRow("VALEUR_OPERATION") = strValeurOperation
            DT_ASSOCIATIONS_OPERATIONS.Rows.Add(dRow)
        Next

        DT_ASSOCIATIONS_OPERATIONS.EndLoadData()


    End Sub

    ''' <summary>
    ''' The grid associations are saved here before the integration run below, and again in
    ''' FormClosing. Errors from the run are shown, and the form still closes with OK.
    ''' </summary>
    Private Sub QuitterForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The INI values and the association file are both written before the integration run
        ' starts.
        EnregistrerParametres()

        SauvegardeDictionnaires()

        ' Setting DialogResult closes the modal form once this handler returns. That raises
        ' FormClosing, which calls SauvegardeDictionnaires a second time.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        'Lancement du processus d'intégration
        Try
            ' A failure here is reported in a message box and does not change the OK result
            ' already set.
            Recherche.RechercheTraitementRecherche(False, False, True)
        Catch ex As Exception
            MessageBox.Show(TurboDLL.General.Traduire("L'intégration des écritures comptables a échoué") & " : " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Format stores either the selected combo text or the literal "Spécifique". ChargerParametres
    ''' treats the literal as the specific-format choice.
    ''' </summary>
    Private Sub EnregistrerParametres()
        BPEuroINI.EcrireINI("IntegrationEcrituresComptables", "Chemin", txtCheminIntegration.Text)

        If chkFormatPredefini.Checked Then
            BPEuroINI.EcrireINI("IntegrationEcrituresComptables", "Format", CStr(cbeFormat.SelectedItem))
        Else
            BPEuroINI.EcrireINI("IntegrationEcrituresComptables", "Format", "Spécifique")
        End If
    End Sub

    Private Sub ChargerParametres()
        Dim strChemin As String
        Dim strFormat As String

        ' "-1" is the default returned for a missing key and serves as the "not set" marker for
        ' both values.
        strChemin = BPEuroINI.LireINI("IntegrationEcrituresComptables", "Chemin", "-1")
        strFormat = BPEuroINI.LireINI("IntegrationEcrituresComptables", "Format", "-1")

        If strChemin <> "-1" Then
            txtCheminIntegration.Text = strChemin
        End If

        ' For example, Format=SAGE 1000 checks the predefined option and selects that item. A
        ' missing key or "Spécifique" checks the specific option instead. Checking an option fires
        ' its CheckedChanged handler, even during Load.
        If strFormat <> "-1" AndAlso strFormat <> "Spécifique" Then
            chkFormatPredefini.Checked = True
            cbeFormat.SelectedItem = strFormat
        Else
            chkFormatSpecifique.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Fills the five predefined formats between BeginUpdate and EndUpdate, then selects "FORMAT
    ''' CSV" as the default. ChargerParametres, called after this, may replace that selection with
    ''' the saved one.
    ''' </summary>
    Private Sub remplirCBEFormats()

        cbeFormat.Properties.Items.Clear()
        cbeFormat.Properties.BeginUpdate()
        cbeFormat.Properties.Items.Add("FORMAT CSV")
        cbeFormat.Properties.Items.Add("SAGE COMPTA 100")
        cbeFormat.Properties.Items.Add("POSTE BANQUE")
        cbeFormat.Properties.Items.Add("SAGE 1000")
        cbeFormat.Properties.Items.Add("Personnalisé")

        cbeFormat.Properties.EndUpdate()
        cbeFormat.SelectedItem = "FORMAT CSV"

    End Sub

    Private Sub btnParcourir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnParcourir.Click

        ' With no path typed, the dialog opens in the configuration file's folder. Otherwise it
        ' reopens the folder and file name taken from the current path.
        If txtCheminIntegration.Text = String.Empty Then
            'on affiche le chemin des données dans l'explorateur
            OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig)
            OpenFileDialog1.FileName = ""
        Else
            OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(txtCheminIntegration.Text)
            OpenFileDialog1.FileName = IO.Path.GetFileName(txtCheminIntegration.Text)
        End If

        Dim res As DialogResult
        res = OpenFileDialog1.ShowDialog

        ' The path changes only on OK. The text change raises EditValueChanged, which recounts.
        If res = Windows.Forms.DialogResult.OK Then
            txtCheminIntegration.Text = OpenFileDialog1.FileName
        End If

    End Sub

    ''' <summary>
    ''' Counts the files the path designates and how many the integrability check accepts for the
    ''' chosen format. A wildcard in the file name part, such as D:\Import\*.txt, enumerates matches
    ''' in that folder. For example, 3 matches of which 2 pass display "3 fichier(s) trouvé(s), 2
    ''' intégrable(s)". A plain path counts at most one file. A missing folder leaves both counts at
    ''' 0.
    ''' </summary>
    Private Sub CalculerResultat()

        Try

            _strLastErreur = String.Empty

            Dim strCheminFichier As String = txtCheminIntegration.Text
            Dim strFormatFichier As String = String.Empty
            Dim strFichier As String
            Dim lngFichiersTotaux As Integer
            Dim lngFichiersIntegrables As Integer

            ' The unchecked predefined option means the specific format, using the same
            ' "Spécifique" text that EnregistrerParametres writes.
            If chkFormatPredefini.Checked Then
                strFormatFichier = CStr(cbeFormat.SelectedItem)
            Else
                strFormatFichier = "Spécifique"
            End If

            lngFichiersTotaux = 0
            lngFichiersIntegrables = 0

            If IO.Directory.Exists(IO.Path.GetDirectoryName(strCheminFichier)) Then
                'Pas besoin d'aller plus loin si le repertoire n'existe pas

                If (IO.Path.GetFileName(strCheminFichier).Contains("?") OrElse IO.Path.GetFileName(strCheminFichier).Contains("*")) Then
                    For Each strFichier In IO.Directory.GetFiles(IO.Path.GetDirectoryName(strCheminFichier), IO.Path.GetFileName(strCheminFichier))
                        lngFichiersTotaux = lngFichiersTotaux + 1
                        If IntegrationEcrituresComptables.isFichierEcritureComptableIntegrable(strFichier, _strLastErreur, strFormatFichier) = True Then
                            lngFichiersIntegrables = lngFichiersIntegrables + 1
                        End If
                    Next

                Else
                    If IO.File.Exists(strCheminFichier) Then
                        lngFichiersTotaux = 1
                        If IntegrationEcrituresComptables.isFichierEcritureComptableIntegrable(strCheminFichier, _strLastErreur, strFormatFichier) = True Then
                            lngFichiersIntegrables = lngFichiersIntegrables + 1
                        End If

                    End If
                End If
            End If

            lblResultat.Text = lngFichiersTotaux & " " & TurboDLL.General.Traduire("fichier(s) trouvé(s)") & ", " & lngFichiersIntegrables & " " & TurboDLL.General.Traduire("intégrable(s)")


        Catch ex As Exception
            'le format de la ligne n'est pas aux normes.
            lblResultat.Text = TurboDLL.General.Traduire("0 fichier trouvé, 0 intégrable")
        End Try

    End Sub

    ''' <summary>
    ''' Handles edits to both the path and the format combo, and is skipped while Load is running.
    ''' </summary>
    Private Sub txtCheminIntegration_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCheminIntegration.EditValueChanged, cbeFormat.EditValueChanged

        If blnChargement Then
            Exit Sub
        End If

        CalculerResultat()
    End Sub


    ''' <summary>
    ''' Fires both when the grid's row count changes and when a table row changes. The empty row it
    ''' may add raises RowChanged again, but that nested call finds the flag already cleared and an
    ''' empty row present, so it adds nothing and the recursion stops.
    ''' </summary>
    Private Sub gcComptes_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvComptes.RowCountChanged, DT_ASSOCIATIONS_COMPTES.RowChanged
        AjouterLigneVideCompte()

    End Sub

    Private Sub gvOperations_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvOperations.KeyDown
        'Selon la touche pressée 
        Select Case e.KeyCode
            Case Keys.Delete
                ' Deleting every row brings the count to 0 through RowCountChanged, so
                ' AjouterLigneVideOperation puts a fresh empty row back.
                gvOperations.DeleteSelectedRows()
        End Select
    End Sub
    Private Sub gvComptes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvComptes.KeyDown


        'Selon la touche pressée 
        Select Case e.KeyCode
            Case Keys.Delete
                gvComptes.DeleteSelectedRows()
        End Select
    End Sub

    Private Sub gcOperations_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvOperations.RowCountChanged, DT_ASSOCIATIONS_OPERATIONS.RowChanged
        AjouterLigneVideOperation()

    End Sub

    ''' <summary>
    ''' Keeps exactly one blank entry row available at the end of the accounts grid. A row is added
    ''' when the table is empty, or when the focused row just went from empty to filled, or when no
    ''' row has both cells equal to "". For example, when the user focuses the blank row, the flag
    ''' becomes True. Typing a key then raises CellValueChanged, which adds a new blank row and
    ''' clears the flag.
    ''' </summary>
    Private Sub AjouterLigneVideCompte()

        If blnChargement = True Then
            Exit Sub
        End If

        Dim blnAjouterLigneVide As Boolean = False
        Dim dRow As DataRow


        '-- Si la grid est vide => ajouter une ligne vide
        If DT_ASSOCIATIONS_COMPTES.Rows.Count = 0 Then
            blnAjouterLigneVide = True
        End If

        '-- Si la grid n'est pas vide
        If blnAjouterLigneVide = False Then

            'Vérifier si la ligne sur laquelle on vient de placer le focus contient une valeur
            dRow = gvComptes.GetFocusedDataRow
            If Not IsNothing(dRow) Then
                If dRow("CLE_COMPTE").ToString <> "" OrElse dRow("VALEUR_COMPTE").ToString <> "" Then
                    If _blnSurLigneVideCompte = True Then
                        blnAjouterLigneVide = True
                        _blnSurLigneVideCompte = False
                    End If
                End If
            End If

        End If

        '-- Vérifier si l'utilisateur n'a pas déjà fait un ajout vide à la main !
        If blnAjouterLigneVide = False Then
            ' The filter compares against "" rather than null. It matches the blank rows this
            ' method creates, which set both cells to "".
            If DT_ASSOCIATIONS_COMPTES.Select("CLE_COMPTE = '' AND VALEUR_COMPTE = '' ").Length <= 0 Then
                blnAjouterLigneVide = True
            End If
        End If


        If blnAjouterLigneVide = True Then
            dRow = DT_ASSOCIATIONS_COMPTES.NewRow
            dRow("CLE_COMPTE") = ""
            dRow("VALEUR_COMPTE") = ""
            DT_ASSOCIATIONS_COMPTES.Rows.Add(dRow)


        End If
    End Sub

    ''' <summary>
    ''' Same rule as AjouterLigneVideCompte, applied to the operations grid, its columns and its
    ''' flag.
    ''' </summary>
    Private Sub AjouterLigneVideOperation()

        If blnChargement = True Then
            Exit Sub
        End If

        Dim blnAjouterLigneVide As Boolean = False
        Dim dRow As DataRow

        '-- Si la grid est vide => ajouter une ligne vide
        If DT_ASSOCIATIONS_OPERATIONS.Rows.Count = 0 Then
            blnAjouterLigneVide = True
        End If

        '-- Si la grid n'est pas vide
        If blnAjouterLigneVide = False Then

            'Vérifier si la ligne sur laquelle on vient de placer le focus contient une valeur
            dRow = gvOperations.GetFocusedDataRow
            If Not IsNothing(dRow) Then

                If dRow("CLE_OPERATION").ToString <> "" OrElse dRow("VALEUR_OPERATION").ToString <> "" Then
                    If _blnSurLigneVideOperation = True Then
                        blnAjouterLigneVide = True
                        _blnSurLigneVideOperation = False
                    End If
                End If
            End If

        End If

        '-- Vérifier si l'utilisateur n'a pas déjà fait un ajout vide à la main !
        If blnAjouterLigneVide = False Then
            If DT_ASSOCIATIONS_OPERATIONS.Select("CLE_OPERATION = '' AND VALEUR_OPERATION = '' ").Length <= 0 Then
                blnAjouterLigneVide = True
            End If
        End If


        If blnAjouterLigneVide = True Then
            dRow = DT_ASSOCIATIONS_OPERATIONS.NewRow
            dRow("CLE_OPERATION") = ""
            dRow("VALEUR_OPERATION") = ""
            DT_ASSOCIATIONS_OPERATIONS.Rows.Add(dRow)
        End If
    End Sub

    ''' <summary>
    ''' Creates a blank association file when none exists. In that case the global becomes a
    ''' Formats_Integration with no definitions, so SauvegardeDictionnaires, its only caller here,
    ''' adds the definition for the current data folder next. Otherwise the global is reloaded from
    ''' the existing file.
    ''' </summary>
    Private Sub InitialiserFormatsIntegrationEcrituresComptables()

        Dim strCheminFichier As String = String.Empty
        Dim strDirectoryEc As String = String.Empty


        'Lecture du fichier .ini à la volée
        IntegrationEcrituresComptables.RecupererInfosIntegration(strDirectoryEc, strCheminFichier)

        '--- Chargement des associations de format

        'Voir si le fichier de configuration existe
        Dim nom_fichier As String = IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, General.FICHIER_CONFIGURATION_ECRITURES_COMPTABLES)
        If IO.File.Exists(nom_fichier) = False Then
            'Il n'existe pas créer un nouveau fichier
            CreerFichierAssociationVierge()
            General.gAssociationsEcrituresComptables = New Formats_Integration
        Else
            General.gAssociationsEcrituresComptables = Serialisation.DeserialiserObjetFromFile(IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, General.FICHIER_CONFIGURATION_ECRITURES_COMPTABLES), GetType(Formats_Integration))
        End If

    End Sub

    ''' <summary>
    ''' Writes to disk a file holding a single definition, with two empty dictionaries, for the
    ''' current data folder. It also leaves that object in the global.
    ''' </summary>
    Private Sub CreerFichierAssociationVierge()

        Dim nom_fichier As String
        Dim xmlDocument As String

        'Utiliser le fichier de config qui existe
        nom_fichier = IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, General.FICHIER_CONFIGURATION_ECRITURES_COMPTABLES)
        General.gAssociationsEcrituresComptables = New Formats_Integration
        General.gAssociationsEcrituresComptables.AjouterAssociation(New Definition(TurboDLL.BaseDeDonnees.gstrCheminDonnees, New SerializableDictionary(Of String, String), New SerializableDictionary(Of String, String)))
        'Serialisation du fichier 
        xmlDocument = Serialisation.SerializeTotring(General.gAssociationsEcrituresComptables)

        Serialisation.SerialiserObjectToFile(General.gAssociationsEcrituresComptables, nom_fichier)

    End Sub


    ''' <summary>
    ''' Does nothing once an existing file failed to load. Otherwise it rebuilds both dictionaries
    ''' from the grid rows with both cells non-empty, so blank and half-filled rows are dropped. A
    ''' repeated key makes Add throw, and the empty Catch skips that row. For example, two rows with
    ''' key 512 and values A then B keep only the first one Select returns. The whole global object
    ''' is then written, keeping other folders' definitions.
    ''' </summary>
    Private Sub SauvegardeDictionnaires()
        If _blnFichierAssociationsIllisible Then
            Exit Sub
        End If
        gDictionaryComptes.Clear()
        gDictionaryOperations.Clear()
        Dim dRow As DataRow
        For Each dRow In DT_ASSOCIATIONS_COMPTES.Select("CLE_COMPTE <> '' AND VALEUR_COMPTE <> ''")
            Try
                gDictionaryComptes.Add(dRow.Item("CLE_COMPTE").ToString, CStr(dRow.Item("VALEUR_COMPTE").ToString))
            Catch
            End Try
        Next

        For Each dRow In DT_ASSOCIATIONS_OPERATIONS.Select("CLE_OPERATION <> '' AND VALEUR_OPERATION <> ''")
            Try
                gDictionaryOperations.Add(dRow.Item("CLE_OPERATION").ToString, CStr(dRow.Item("VALEUR_OPERATION").ToString))
            Catch
            End Try
        Next


        If IsNothing(General.gAssociationsEcrituresComptables) Then
            InitialiserFormatsIntegrationEcrituresComptables()
        End If

        ' Adds a definition for the current data folder when the file had none, so the assignments
        ' below always have a target.
        If IsNothing(General.gAssociationsEcrituresComptables.getAssociation(TurboDLL.BaseDeDonnees.gstrCheminDonnees)) Then
            Dim xDef As New Definition(TurboDLL.BaseDeDonnees.gstrCheminDonnees, gDictionaryComptes, gDictionaryOperations)
            General.gAssociationsEcrituresComptables.AjouterAssociation(xDef)
        End If

        General.gAssociationsEcrituresComptables.getAssociation(TurboDLL.BaseDeDonnees.gstrCheminDonnees).AssociationsComptes = gDictionaryComptes
        General.gAssociationsEcrituresComptables.getAssociation(TurboDLL.BaseDeDonnees.gstrCheminDonnees).AssociationsOperations = gDictionaryOperations

        'Sauvegarder
        Serialisation.SerialiserObjectToFile(General.gAssociationsEcrituresComptables, IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, General.FICHIER_CONFIGURATION_ECRITURES_COMPTABLES))

    End Sub

    ''' <summary>
    ''' Saving here means grid edits are written however the form is closed. The INI path and format
    ''' are written only by the OK button.
    ''' </summary>
    Private Sub FormParametrageIntegrationEcrituresComptables_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Enregistrement des associations de dictionnaire
        SauvegardeDictionnaires()

        Dim strFormat As String = String.Empty

        IntegrationEcrituresComptables.RecupererFormatIntegrationEcrituresComptables(strFormat)

    End Sub

    ''' <summary>
    ''' Each committed cell edit may turn the blank row into a filled one, so a new blank row is
    ''' checked for.
    ''' </summary>
    Private Sub gvOperations_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvOperations.CellValueChanged
        AjouterLigneVideOperation()

    End Sub

    Private Sub gvComptes_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvComptes.CellValueChanged
        AjouterLigneVideCompte()

    End Sub


    ''' <summary>
    ''' Records whether the newly focused row is blank. AjouterLigneVideOperation uses this to tell
    ''' that the user has just started filling the trailing blank row.
    ''' </summary>
    Private Sub gvOperations_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvOperations.FocusedRowChanged
        'Mise à jour du boolean _blnSurLigneVide

        'Vérifier si la ligne sur laquelle on vient de placer le focus contient une valeur
        Dim drNouvelleLigne As DataRow = gvOperations.GetFocusedDataRow
        If Not IsNothing(drNouvelleLigne) AndAlso drNouvelleLigne("CLE_OPERATION").ToString = String.Empty AndAlso drNouvelleLigne("VALEUR_OPERATION").ToString = String.Empty Then
            _blnSurLigneVideOperation = True
        Else
            _blnSurLigneVideOperation = False
        End If

    End Sub

    Private Sub gvComptes_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvComptes.FocusedRowChanged
        'Mise à jour du boolean _blnSurLigneVide

        'Vérifier si la ligne sur laquelle on vient de placer le focus contient une valeur
        Dim drNouvelleLigne As DataRow = gvComptes.GetFocusedDataRow
        If Not IsNothing(drNouvelleLigne) AndAlso drNouvelleLigne("CLE_COMPTE").ToString = String.Empty AndAlso drNouvelleLigne("VALEUR_COMPTE").ToString = String.Empty Then
            _blnSurLigneVideCompte = True
        Else
            _blnSurLigneVideCompte = False
        End If

    End Sub

    ''' <summary>
    ''' Switches between the format combo and the customization button and then recounts, since
    ''' integrability depends on the format. This handler is not guarded by blnChargement, so the
    ''' Checked change made by ChargerParametres runs a count during Load.
    ''' </summary>
    Private Sub chkFormatPredefini_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFormatPredefini.CheckedChanged

        If chkFormatPredefini.Checked = True Then
            cbeFormat.Enabled = True
            sbPersonnaliser.Enabled = False
        Else
            cbeFormat.Enabled = False
            sbPersonnaliser.Enabled = True
        End If

        Dim strFormat As String = ""
        '----- Récupération du format pour enregistrement en binaire des données
        IntegrationEcrituresComptables.RecupererFormatIntegrationEcrituresComptables(strFormat)

        CalculerResultat()


    End Sub

    Private Sub sbPersonnaliser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbPersonnaliser.Click
        ' The customization dialog receives the current path. On OK, its Tag replaces the path
        ' only when it is a non-empty name of an existing file. The count is then refreshed
        ' whatever the outcome.
        Using fFormPerso As FormCustomisationIntegrationComptable = New FormCustomisationIntegrationComptable(txtCheminIntegration.Text)
            If (fFormPerso.ShowDialog = DialogResult.OK) Then
                If TurboDLL.General.IsEmpty(fFormPerso.Tag, True) = False AndAlso IO.File.Exists(CStr(fFormPerso.Tag)) Then
                    txtCheminIntegration.Text = CStr(fFormPerso.Tag)
                End If
            End If
        End Using

        CalculerResultat()
    End Sub

    ''' <summary>
    ''' Mirrors chkFormatPredefini_CheckedChanged for the enabled states, but does not recount
    ''' itself.
    ''' </summary>
    Private Sub chkFormatSpecifique_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFormatSpecifique.CheckedChanged
        If chkFormatSpecifique.Checked Then
            sbPersonnaliser.Enabled = True
            cbeFormat.Enabled = False
        Else
            sbPersonnaliser.Enabled = False
            cbeFormat.Enabled = True
        End If
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click

        ' The default text is stored into _strLastErreur. It stays there until the next
        ' CalculerResultat clears the field.
        If TurboDLL.General.IsEmpty(_strLastErreur, True) Then
            _strLastErreur = "Pas d'erreur constatée"
        End If

        ' The hint opens at the mouse position, to the right of the cursor.
        ToolTipController1.ShowHint(_strLastErreur, "Résultat de l'analyse", DevExpress.Utils.ToolTipLocation.RightCenter, Control.MousePosition)

    End Sub

    ''' <summary>
    ''' Recounts on demand, for example after files were added to the folder without the path
    ''' changing.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        CalculerResultat()
    End Sub
End Class
