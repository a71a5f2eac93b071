' A dialog for choosing which company, among candidates returned by the Coface rating service,
' matches a client. The client data comes in through the constructor, and Load fetches the
' candidate list for it. RemplirGrille copies those candidates into DataTableSociete, filtered by
' company name unless extended search is ticked. RemplirDetail shows the focused candidate beside
' the client's own details. Closing with OK runs a second lookup for the chosen number, leaves
' that result in Tag for the caller, and can cancel the close depending on the status code
' returned.
Imports SuiteEntreprise.CofaceRating1

Public Class FormChoixSocieteEasynage
    Private imagesResources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
    ''' <summary>
    ''' Created once and reused. AfficherGrilleVide overlays it on the grid whenever no company is
    ''' found.
    ''' </summary>
    Private lblAucunElementGrille As New DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The client being matched, set only by the constructor. RemplirGrille and RemplirDetail
    ''' compare its RS against each candidate's CS_RAISOC.
    ''' </summary>
    Private clsCofaceRatingInfosTireSE2005 As CofaceRating1.CofaceRatingInfosTireSE2005
    ''' <summary>
    ''' Candidate list loaded in Load. Its TableSocietes is the source for both the grid rows and
    ''' the detail labels.
    ''' </summary>
    Private clsCofaceRatingInfosTireCoface As CofaceRating1.CofaceRatingInfosTireCoface
    Private BlnCliqueData As Boolean = False
    ''' <summary>
    ''' True while RecupererSocieteSelectionnee is fetching. The Closing handler reads it to refuse
    ''' a nested close.
    ''' </summary>
    Private blnRecupEncours As Boolean = False

    ''' <summary>
    ''' The argument is typed Object. It is stored only when its runtime type is exactly
    ''' CofaceRatingInfosTireSE2005, since GetType Is does not match subclasses.
    ''' </summary>
    Public Sub New(ByVal clsCofaceRatingInfosTireSE2005PP As Object)

        ' Cet appel est requis par le concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau

        'Logo turbo
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        ' In language-administration mode the header is left unset, so the form can be opened for
        ' translation without client data.
        If Not (TurboDLL.General.gblnAdministrationDesLanguesEnCours) Then
            If clsCofaceRatingInfosTireSE2005PP.GetType Is GetType(CofaceRatingInfosTireSE2005) Then
                clsCofaceRatingInfosTireSE2005 = clsCofaceRatingInfosTireSE2005PP
            End If

            lblEnTete.Text = "Recherche du SIREN correspondant au client : " & clsCofaceRatingInfosTireSE2005.RS
        End If

        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the candidate table, then refreshes the detail panel so it always
    ''' describes a row that is still listed.
    ''' </summary>
    Private Sub RemplirGrille()
        DataTableSociete.BeginLoadData()
        DataTableSociete.Clear()
        DataTableSociete.EndLoadData()

        If clsCofaceRatingInfosTireCoface.TableSocietes.Rows.Count > 0 Then
            DataTableSociete.BeginLoadData()

            For intIndice As Integer = 0 To clsCofaceRatingInfosTireCoface.TableSocietes.Rows.Count - 1
                'On insère toutes les lignes répondant au critère dans la grille
                If (clsCofaceRatingInfosTireSE2005.RS <> "") AndAlso (chxRechercheEtendu.Checked = False) Then
                    If clsCofaceRatingInfosTireSE2005.RS = "" OrElse chxRechercheEtendu.Checked OrElse InStr(CType(clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice)("CS_RAISOC"), String), clsCofaceRatingInfosTireSE2005.RS, CompareMethod.Text) Then
#Region " Création de la ligne "
                        Dim TableDonnees As DataRow = DataTableSociete.NewRow
                        TableDonnees.Item("CS_RAISOC") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_RAISOC")
                        TableDonnees.Item("CS_VILLE") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_VILLE")
                        TableDonnees.Item("CS_LACT") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_LACT")
                        TableDonnees.Item("CS_CPOS") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_CPOS")
                        TableDonnees.Item("CS_NSCRL") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_NSCRL")
                        DataTableSociete.Rows.Add(TableDonnees)
#End Region
                    End If
                Else
                    'On insère toutes les lignes répondant au critère dans la grille
                    If (clsCofaceRatingInfosTireSE2005.RS = "" OrElse chxRechercheEtendu.Checked OrElse InStr(CType(clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice)("CS_RAISOC"), String), clsCofaceRatingInfosTireSE2005.RS, CompareMethod.Text)) Then
#Region " Création de la ligne "
                        Dim TableDonnees As DataRow = DataTableSociete.NewRow
                        TableDonnees.Item("CS_RAISOC") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_RAISOC")
                        TableDonnees.Item("CS_VILLE") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_VILLE")
                        TableDonnees.Item("CS_LACT") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_LACT")
                        TableDonnees.Item("CS_CPOS") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_CPOS")
                        TableDonnees.Item("CS_NSCRL") = clsCofaceRatingInfosTireCoface.TableSocietes.Rows(intIndice).Item("CS_NSCRL")
                        DataTableSociete.Rows.Add(TableDonnees)
#End Region
                    End If
                End If
            Next

            DataTableSociete.EndLoadData()
            ' In strict mode every candidate can be filtered out, so validation is enabled only
            ' when at least one row survived.
            btnValider.Enabled = (DataTableSociete.Rows.Count > 0)
            AfficherGrilleVide(False)
            lblNBReponses.Text = "Nombre de réponses : " & CType(DataTableSociete.Rows.Count, String)
        Else
            btnValider.Enabled = False
            AfficherGrilleVide(True)
            If Not chxRechercheEtendu.Checked Then
                ' Setting Checked raises CheckedChanged, which runs RemplirGrille once more. That
                ' nested pass finds the box already ticked and stops without recursing again.
                ' Disabling the box keeps the user from unticking it while there is nothing to
                ' search.
                chxRechercheEtendu.Checked = True
                chxRechercheEtendu.Enabled = False
            End If
        End If

        RemplirDetail()

    End Sub

    ''' <summary>
    ''' Clears both sets of labels first, so a stale company is never left showing when no match is
    ''' found.
    ''' </summary>
    Private Sub RemplirDetail()
        'On vide tous les libellés de socièté Coface
        lblRSCofaceContenu.Text = "" : lblCPVilleCofaceContenu.Text = "" : lblActiviteCofaceContenu.Text = "" : lblAdresseCofaceContenu.Text = "" : lblCodeNAFCofaceContenu.Text = "" : lblSigleCofaceContenu.Text = "" : lblTELCofaceContenu.Text = ""

        'On vide tous les libellés de socièté SE 2005
        lblRSContenu.Text = "" : lblCPVilleContenu.Text = "" : lblAdresseContenu.Text = "" : lblTELContenu.Text = ""

        'Si le dataset des sociétés Coface a été renseigné
        If DataTableSociete.Rows.Count > 0 AndAlso clsCofaceRatingInfosTireCoface.TableSocietes.Rows.Count > 0 Then
            Dim drSocieteCoface() As DataRow

            ' When the view reports no rows, the first table row stands in for the focused one.
            ' The number is then looked up in TableSocietes to reach columns the grid does not
            ' hold, such as CS_ADR and CS_TEL.
            If GridViewSiren.IsEmpty Then
                ' Single quotes are doubled for the DataTable.Select filter syntax, so O'X becomes
                ' 'O''X'. Grid rows are copied from TableSocietes, so the number is expected to be
                ' found there.
                drSocieteCoface = clsCofaceRatingInfosTireCoface.TableSocietes.Select("CS_NSCRL='" & DirectCast(DataTableSociete.Rows(0).Item("CS_NSCRL"), String).Replace("'", "''") & "'")
            Else
                drSocieteCoface = clsCofaceRatingInfosTireCoface.TableSocietes.Select("CS_NSCRL='" & DirectCast(GridViewSiren.GetFocusedDataRow.Item("CS_NSCRL"), String).Replace("'", "''") & "'")
            End If


            'Les deux scociétés sont différentes
            If (clsCofaceRatingInfosTireSE2005.RS <> "") AndAlso (chxRechercheEtendu.Checked = False) AndAlso (clsCofaceRatingInfosTireSE2005.RS = "" OrElse chxRechercheEtendu.Checked OrElse InStr(CType(drSocieteCoface(0).Item("CS_RAISOC"), String), clsCofaceRatingInfosTireSE2005.RS, CompareMethod.Text) = 0) Then

            Else
                lblRSCofaceContenu.Text = drSocieteCoface(0).Item("CS_RAISOC")
                lblCPVilleCofaceContenu.Text = drSocieteCoface(0).Item("CS_CPOS").ToString & " - " & drSocieteCoface(0).Item("CS_VILLE").ToString
                lblActiviteCofaceContenu.Text = drSocieteCoface(0).Item("CS_LACT").ToString
                lblAdresseCofaceContenu.Text = drSocieteCoface(0).Item("CS_ADR").ToString
                lblCodeNAFCofaceContenu.Text = drSocieteCoface(0).Item("CS_CNAF").ToString
                lblSigleCofaceContenu.Text = drSocieteCoface(0).Item("CS_SIGLE").ToString
                lblTELCofaceContenu.Text = drSocieteCoface(0).Item("CS_TEL").ToString

                lblRSContenu.Text = clsCofaceRatingInfosTireSE2005.RS
                lblCPVilleContenu.Text = clsCofaceRatingInfosTireSE2005.CP & " - " & clsCofaceRatingInfosTireSE2005.Ville
                lblAdresseContenu.Text = clsCofaceRatingInfosTireSE2005.Adresse1 & " " & clsCofaceRatingInfosTireSE2005.Adresse2
                lblTELContenu.Text = clsCofaceRatingInfosTireSE2005.Tel

            End If

        End If

    End Sub

    Private Sub AfficherGrilleVide(ByVal AfficherLabel As Boolean)
        If AfficherLabel Then
            lblAucunElementGrille.Text = TurboDLL.General.Traduire("Aucune société n'a été trouvée")
            GridControlSiren.Controls.Add(lblAucunElementGrille)
            ' A y of 27 places the message just under the grid's column header. The width follows
            ' the grid at the moment it is shown.
            lblAucunElementGrille.Location = New Point(0, 27)
            lblAucunElementGrille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
            lblAucunElementGrille.Size = New Size(GridControlSiren.Width, 20)
            lblAucunElementGrille.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            lblAucunElementGrille.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
            lblAucunElementGrille.Show()
        Else
            lblAucunElementGrille.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The parameter and the local variable shadow the fields of the same names, so the grid's
    ''' candidate list is not replaced by this lookup. The return value is the service's Probleme
    ''' code, where "0" means the client record was updated.
    ''' </summary>
    Private Function RecupererSocieteSelectionnee(ByVal clsCofaceRatingInfosTireSE2005 As CofaceRatingInfosTireSE2005) As String
        Dim NSCRL As String
        Dim clsCofaceRatingInfosTireCoface As CofaceRating1.CofaceRatingInfosTireCoface

        'récupération du numéro SIREN
        NSCRL = DirectCast(GridViewSiren.GetFocusedDataRow.Item("CS_NSCRL"), String)

        ' The busy state is set before the synchronous call and reset after it. A failure in
        ' between would leave the wait button showing.
        RecupdeInfosSocieteEnCours(True)

        clsCofaceRatingInfosTireCoface = CofaceRatingRequeteEtRecupDonneesFichierXML(clsCofaceRatingInfosTireSE2005.idSociete, NSCRL, "", "")

        If clsCofaceRatingInfosTireCoface.Probleme = "0" Then
            'On met à jour l'adresse du client dans la fiche client
            CofaceRatingADDouMAJClient(clsCofaceRatingInfosTireCoface)
        End If

        'Ecriture du résultat dans le tag de la boite de dialogue
        Me.Tag = clsCofaceRatingInfosTireCoface

        RecupdeInfosSocieteEnCours(False)

        Return clsCofaceRatingInfosTireCoface.Probleme

    End Function

    Private Sub RecupdeInfosSocieteEnCours(ByVal blnBloquerPopUp As Boolean)
        blnRecupEncours = blnBloquerPopUp

        ' Shows only the wait button during the fetch, so Cancel and Validate cannot be pressed.
        btnPatientez.Visible = blnRecupEncours
        btnAnnuler.Visible = Not blnRecupEncours
        btnValider.Visible = Not blnRecupEncours

        'Force le rafraichissement de la fenêtre
        Refresh()
    End Sub

    Private Sub FormChoixSocieteEasynage_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Sets the help target for this screen before handing the request to the main form's
        ' handler.
        Call AideMajParametres(TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule(), "#Sirénisation", "TURBO@RATING")
        Call gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormChoixSocieteEasynage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        clsCofaceRatingInfosTireCoface = New CofaceRatingInfosTireCoface
        ' Must run before RemplirGrille, which reads TableSocietes from this result.
        clsCofaceRatingInfosTireCoface = CofaceRatingRequeteEtRecupDonneesFichierXMLSociete(clsCofaceRatingInfosTireSE2005, clsCofaceRatingInfosTireSE2005.idSociete)

        RemplirGrille()

        btnPatientez.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")
        GridControlSiren.Focus()
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewSiren.DoubleClick, GridViewSiren.DoubleClick
        ' Double-clicking a row behaves like Validate. PerformClick has no effect while the button
        ' is disabled or hidden.
        btnValider.PerformClick()
    End Sub

    Private Sub FormChoixSocieteEasynage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        'Si on a cllique sur le bouton OK
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            'On a pas pu récupérer les informations de la societé choisie pas besoin de s'embeter
            If blnRecupEncours Then
                e.Cancel = True
                Exit Sub
            End If

            ' The lookup runs here, during Closing, so that a refused company can keep the dialog
            ' open and let the user choose another row.
            Dim StrTypeDeRetour As String = RecupererSocieteSelectionnee(clsCofaceRatingInfosTireSE2005)

            'Analyse du type de retour
            Select Case StrTypeDeRetour
                'La société a été arrétée d'exploitation : on ne doit pas la sirenéser
                Case "4"
                    AlerteAfficherMessage(8136, "", "", "")
                    e.Cancel = True

                    'La société a été radiée du commerce
                Case "6"
                    AlerteAfficherMessage(8146, "", "", "")
                    e.Cancel = True

            End Select

        End If
    End Sub

    Private Sub chxRechercheEtendu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chxRechercheEtendu.CheckedChanged
        RemplirGrille()
    End Sub

    Private Sub GridViewSiren_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewSiren.FocusedRowChanged
        RemplirDetail()
    End Sub

    Private Sub GridViewSiren_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewSiren.SelectionChanged
        RemplirDetail()
    End Sub

End Class
