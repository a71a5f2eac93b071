' Shows a dialog where the user picks, from companies returned by an external company search, the
' one whose SIREN matches a client entered in the application. The constructor keeps the client's
' typed details. The Load handler runs the search, and RemplirGrille copies the results into
' DataTableSociete, narrowing the grid by city and postcode when that still leaves rows. Focus and
' selection changes call RemplirDetail, which shows the chosen company beside the client's own
' details. On an OK close, the focused SIREN is used to fetch the full company record into Tag,
' and the close is refused while blnRecupEncours is set.
Imports SuiteEntreprise.TurboDLL.Commandes
Imports SuiteEntreprise.AccesDonnees
Imports SuiteEntreprise.General


Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar

Public Class FormChoixSocieteEasynageEllisphere

    ''' <summary>
    ''' File-based resource manager that reads a resource set named images from the application's
    ''' directory.
    ''' </summary>
    Private imagesResources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", _
                  My.Application.Info.DirectoryPath, Nothing)

    ''' <summary>
    ''' Created once and reused: AfficherGrilleVide puts it inside the grid to show the empty-result
    ''' message and hides it otherwise.
    ''' </summary>
    Private lblAucunElementGrille As New DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Client details as typed in the application; they feed the search, the grid filter and the
    ''' client-side detail labels.
    ''' </summary>
    Private objEllisphereInfosTireSaisieClient As ModuleEllisphere.clsEllisphereInfosTireSaisieClient
    ''' <summary>
    ''' Search result whose TableSocietes rows are copied into DataTableSociete.
    ''' </summary>
    Private objEllisphereInfosTireIssuEllisphere As ModuleEllisphere.clsEllisphereInfosTireIssuEllisphere
    Private BlnCliqueData As Boolean = False
    ''' <summary>
    ''' True while a company record is being fetched; the Closing handler cancels an OK close as
    ''' long as it is set.
    ''' </summary>
    Private blnRecupEncours As Boolean = False

#Region "Chargement de la classe et des données"
    ''' <summary>
    ''' The argument is typed Object and is cast only when its runtime type is exactly the
    ''' client-details class; the header then shows its RS.
    ''' </summary>
    Public Sub New(ByVal objEllisphereInfosTireSaisieClientPP As Object)
        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau

        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If

        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        'Traduction des constantes du programmes (SI LA VARIABLE "gblnAdministrationDesLanguesEnCours" VAUT FALSE)
        If TurboDLL.General.gblnAdministrationDesLanguesEnCours = False Then
            If objEllisphereInfosTireSaisieClientPP.GetType Is GetType(ModuleEllisphere.clsEllisphereInfosTireSaisieClient) Then
                objEllisphereInfosTireSaisieClient = CType(objEllisphereInfosTireSaisieClientPP, ModuleEllisphere.clsEllisphereInfosTireSaisieClient)
            End If
            lblEnTete.Text = "Recherche du SIREN correspondant au client : " & objEllisphereInfosTireSaisieClient.RS
        End If

        'Traduction des objets de la form
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub
#End Region

#Region "Procédures et fonctions"
    ''' <summary>
    ''' Rebuilds the grid from the search result, applies the narrowest filter that still leaves
    ''' rows visible, then refreshes the detail labels.
    ''' </summary>
    Private Sub RemplirGrille()
        Dim row As DataRow = Nothing

        'Vider les datatables
        DataTableSociete.BeginLoadData()
        ' Clearing first keeps a repeated call from appending duplicate rows; BeginLoadData and
        ' EndLoadData suspend notifications and constraint checks during the bulk change.
        DataTableSociete.Clear()
        DataTableSociete.EndLoadData()

        'Remplissage des datatables depuis les objets
        If objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows.Count > 0 Then

            DataTableSociete.BeginLoadData()
            ' Copies eight columns by name, so the source table must expose each of them or the
            ' indexer throws.
            For i = 0 To objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows.Count - 1

                row = DataTableSociete.NewRow

                row("RAISON_SOCIALE") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("RAISON_SOCIALE"))
                row("VILLE") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("VILLE"))
                row("ACTIVITE") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("ACTIVITE"))
                row("CODE_POSTAL") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("CODE_POSTAL"))
                row("SIREN") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("SIREN"))
                row("ADRESSE") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("ADRESSE"))
                row("CODE_NAF") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("CODE_NAF"))
                row("TELEPHONE") = (objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows(i)("TELEPHONE"))
                DataTableSociete.Rows.Add(row)
            Next
            DataTableSociete.EndLoadData()

            Dim CodePostal As String = objEllisphereInfosTireSaisieClient.CP.ToString
            Dim NbRow As Integer = -1

            ' Filter cascade: for a client with postcode 75008 and city Paris, rows matching both
            ' are tried first; if none match, postcodes starting with 75 are tried; if that also
            ' finds nothing, no filter is set and every row stays visible.
            If CodePostal IsNot Nothing AndAlso objEllisphereInfosTireSaisieClient.Ville IsNot Nothing Then
                ' Single quotes are doubled, so L'Isle becomes L''Isle and stays a valid literal
                ' inside the filter expression.
                Dim VilleFiltre As String = objEllisphereInfosTireSaisieClient.Ville.Replace("'", "''")

                'Filtre Ville et Code Postal
                NbRow = DataTableSociete.Select("[CODE_POSTAL]='" & CodePostal & "' AND [VILLE]='" & VilleFiltre & "'").Length
                If NbRow > 0 Then
                    GridViewSiren.ActiveFilterEnabled = True
                    GridViewSiren.ActiveFilterString = "[CODE_POSTAL]='" & CodePostal & "' AND [VILLE]='" & VilleFiltre & "'"
                End If

                'Filtre Code Postal uniquement
                If NbRow <= 0 Then
                    ' DataTable.Select takes * as the LIKE wildcard, while the grid filter string
                    ' below uses %, so the same prefix test is written twice.
                    NbRow = DataTableSociete.Select("[CODE_POSTAL] LIKE '" & Strings.Left(CodePostal, 2) & "*'").Length
                    If NbRow > 0 Then
                        GridViewSiren.ActiveFilterEnabled = True
                        GridViewSiren.ActiveFilterString = "[CODE_POSTAL] LIKE '" & Strings.Left(CodePostal, 2) & "%'"
                    End If
                End If

            ElseIf objEllisphereInfosTireSaisieClient.Ville IsNot Nothing Then
                Dim VilleFiltre As String = objEllisphereInfosTireSaisieClient.Ville.Replace("'", "''")

                'Filtre Ville uniquement
                NbRow = DataTableSociete.Select("[VILLE]='" & VilleFiltre & "'").Length
                ' With no usable postcode, only the city is tried, and again the filter is set
                ' only if at least one row matches.
                If NbRow > 0 Then
                    GridViewSiren.ActiveFilterEnabled = True
                    GridViewSiren.ActiveFilterString = "[VILLE]='" & VilleFiltre & "'"
                End If
            End If

            ' Force la repaint pour afficher la liste d'abord
            Application.DoEvents()

            btnValider.Enabled = True
            AfficherGrilleVide(False)
            ' The count is every loaded row, not only those passing the grid filter.
            lblNBReponses.Text = "Nombre de réponses : " & CStr(DataTableSociete.Rows.Count)
        Else
            ' With no result, validation is disabled and the empty-grid message replaces the list.
            btnValider.Enabled = False
            AfficherGrilleVide(True)
        End If

        ' Called on both branches so labels from an earlier fill are cleared or refreshed.
        RemplirDetail()
    End Sub

    ''' <summary>
    ''' Shows the focused company on one side and the client's typed details on the other, for
    ''' comparison.
    ''' </summary>
    Private Sub RemplirDetail()

        'Vider les labels
        lblRSCofaceContenu.Text = ""
        lblCPVilleCofaceContenu.Text = ""
        lblActiviteCofaceContenu.Text = ""
        lblAdresseCofaceContenu.Text = ""
        lblCodeNAFCofaceContenu.Text = ""
        lblTELCofaceContenu.Text = ""
        lblRSContenu.Text = ""
        lblCPVilleContenu.Text = ""
        lblAdresseContenu.Text = ""
        lblTELContenu.Text = ""

        ' Both tables must hold rows; otherwise the labels stay blank after the clearing above.
        If DataTableSociete.Rows.Count > 0 AndAlso objEllisphereInfosTireIssuEllisphere.TableSocietes.Rows.Count > 0 Then
            Dim dr() As DataRow
            'Remplissage des labels
            If GridViewSiren.IsEmpty Then
                ' When the grid view shows no rows, the first loaded row is used; otherwise the
                ' focused row's SIREN is looked up again in the table, inserted unquoted into the
                ' expression.
                dr = DataTableSociete.Select("SIREN=" & CStr(DataTableSociete.Rows(0)("SIREN")))
            Else
                dr = DataTableSociete.Select("SIREN=" & CStr(GridViewSiren.GetFocusedDataRow()("SIREN")))
            End If


            lblRSCofaceContenu.Text = dr(0)("RAISON_SOCIALE")
            lblCPVilleCofaceContenu.Text = dr(0)("CODE_POSTAL").ToString & " - " & dr(0)("VILLE").ToString
            lblActiviteCofaceContenu.Text = dr(0)("ACTIVITE")
            lblAdresseCofaceContenu.Text = dr(0)("ADRESSE")
            lblCodeNAFCofaceContenu.Text = dr(0)("CODE_NAF")

            ' A missing telephone gives an empty label instead of assigning DBNull.
            If IsDBNull(dr(0)("TELEPHONE")) Then
                lblTELCofaceContenu.Text = Nothing
            Else
                lblTELCofaceContenu.Text = dr(0)("TELEPHONE")
            End If

            lblRSContenu.Text = objEllisphereInfosTireSaisieClient.RS
            ' Joined as 75008 - Paris, the same format as the company line above.
            lblCPVilleContenu.Text = CStr(objEllisphereInfosTireSaisieClient.CP) & " - " & objEllisphereInfosTireSaisieClient.Ville
            lblAdresseContenu.Text = objEllisphereInfosTireSaisieClient.Adresse1 & " " & objEllisphereInfosTireSaisieClient.Adresse2
            lblTELContenu.Text = objEllisphereInfosTireSaisieClient.Tel
        End If
    End Sub

    ''' <summary>
    ''' When shown, the label is parented to the grid and sized to the grid's width so the centred
    ''' text spans it.
    ''' </summary>
    Private Sub AfficherGrilleVide(ByVal AfficherLabel As Boolean)
        If AfficherLabel Then
            lblAucunElementGrille.Text = TurboDLL.General.Traduire("Aucune société n'a été trouvée")
            Me.GridControlSiren.Controls.Add(lblAucunElementGrille)
            lblAucunElementGrille.Location = New System.Drawing.Point(0, 27)
            lblAucunElementGrille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
            lblAucunElementGrille.Size = New System.Drawing.Size(Me.GridControlSiren.Width, 20)
            lblAucunElementGrille.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            lblAucunElementGrille.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
            lblAucunElementGrille.Show()
        Else
            lblAucunElementGrille.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Switches wait mode: the wait button replaces Cancel and Validate, and Refresh repaints at
    ''' once so the change shows before the work starts.
    ''' </summary>
    Private Sub RecupdeInfosSocieteEnCours(ByVal blnBloquerPopUp As Boolean)
        blnRecupEncours = blnBloquerPopUp
        btnPatientez.Visible = blnRecupEncours
        btnAnnuler.Visible = Not blnRecupEncours
        btnValider.Visible = Not blnRecupEncours
        Refresh()
    End Sub
#End Region

#Region "Traitement des évènements"

    ''' <summary>
    ''' Sets the help topic parameters before handing the request to the main form's help handler.
    ''' </summary>
    Private Sub FormChoixSocieteEasynage_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        AideMajParametres(TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule, "#Sirénisation", "TURBO@RATING")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Searches with the client's stored identifier, name, postcode, city and first address line,
    ''' then fills the grid; focusing the grid lets the keyboard move through results at once.
    ''' </summary>
    Private Sub FormChoixSocieteEasynage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objEllisphereInfosTireIssuEllisphere = New ModuleEllisphere.clsEllisphereInfosTireIssuEllisphere

        objEllisphereInfosTireIssuEllisphere = ModuleEllisphere.EllisphereRechercherSociete(objEllisphereInfosTireSaisieClient.idSociete, , , , , objEllisphereInfosTireSaisieClient.RS, objEllisphereInfosTireSaisieClient.CP, objEllisphereInfosTireSaisieClient.Ville, objEllisphereInfosTireSaisieClient.Adresse1, True)

        RemplirGrille()

#Region "Boutons"
        btnPatientez.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")
#End Region

        GridControlSiren.Focus()
    End Sub

    ''' <summary>
    ''' A double-click goes through the validate button, so it follows the same closing path as a
    ''' click.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridViewSiren.DoubleClick, GridViewSiren.DoubleClick
        btnValider.PerformClick()
    End Sub

    Private Sub FormChoixSocieteEasynage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only an OK close triggers the fetch; any other result closes without setting Tag.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If blnRecupEncours Then
                e.Cancel = True
            Else
                Dim strSiren As String = CStr(GridViewSiren.GetFocusedDataRow()("SIREN"))
                ' The full record for the focused SIREN is fetched at close time and stored in the
                ' form's Tag.
                Me.Tag = ModuleEllisphere.EllisphereSynchroUnitaireReturnObj(strSiren, objEllisphereInfosTireSaisieClient.idSociete, , , , , False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills and refilters the grid from the existing search result without running a new search.
    ''' </summary>
    Private Sub chxRechercheEtendu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RemplirGrille()
    End Sub

    ''' <summary>
    ''' Keeps the detail labels in step with the focused row; selection changes below do the same.
    ''' </summary>
    Private Sub GridViewSiren_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewSiren.FocusedRowChanged
        RemplirDetail()
    End Sub

    Private Sub GridViewSiren_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewSiren.SelectionChanged
        RemplirDetail()
    End Sub

#End Region

End Class
