' Lists candidate companies passed in as a DataTable, lets the user pick one, and on OK fetches
' and stores rating data for that company before the dialog closes. RemplirGrille copies rows into
' the grid's own table, keeping only rows whose name contains strRaisonSociale unless the
' extended-search box is ticked. RemplirDetail then shows the full source record of the focused
' row. The Closing handler runs the fetch through RecupererSocieteSelectionnee, stores the result
' object in Tag, and cancels the close while a fetch is flagged as running, when no row is
' focused, or when the fetch returns False.
Imports TurboDLL

Public Class FormCOFACEChoixSociete

    Private NombreSocieteesTrouvees As Integer
    ''' <summary>
    ''' Source rows, read by both RemplirGrille and RemplirDetail through Rows, so it must be set
    ''' before the form loads.
    ''' </summary>
    Private TableSocieteTrouvee As System.Data.DataTable
    Private BlnCliqueData As Boolean = False
    ''' <summary>
    ''' True only while a fetch runs; Closing refuses an OK close while it is set.
    ''' </summary>
    Private blnRecupEncours As Boolean = False
    ''' <summary>
    ''' Name filter; empty means no filtering, and Load then hides the extended-search box.
    ''' </summary>
    Private strRaisonSociale As String = ""
    ''' <summary>
    ''' Created in code and placed over the grid by AfficherGrilleVide to show the empty-result
    ''' message.
    ''' </summary>
    Private lblAucunElementGrille As New DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Only stores the arguments; the grid is filled later by the Load handler.
    ''' </summary>
    Public Sub New(ByVal NbSocieteesTrouvees As Integer, Optional ByRef TblSocieteTrouvee As System.Data.DataTable = Nothing, Optional ByVal strRaisonSocialePP As String = "")
        MyBase.New()
        Me.TableSocieteTrouvee = TblSocieteTrouvee
        Me.NombreSocieteesTrouvees = NbSocieteesTrouvees
        strRaisonSociale = strRaisonSocialePP
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        Me.Icon = IconeSuiteEntreprise

        'Add any initialization after the InitializeComponent() call
        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Uses the focused row's CS_NSCRL as the key, so a row must be focused (Closing checks this
    ''' first). The client record is added or updated only when Probleme is "0". The function
    ''' returns False only for "4"; any other code still returns True.
    ''' </summary>
    Private Function RecupererSocieteSelectionnee() As Boolean
        Dim SocieteSelectionne As String = DirectCast(GridViewSociete.GetFocusedDataRow.Item("CS_NSCRL"), String)
        Dim InfosRecup As CofaceRatingInfosTireCoface

        ' The wait indicator is on around the blocking request, so blnRecupEncours stays True for
        ' its whole duration.
        RecupdeInfosSocieteEnCours(True)

        InfosRecup = CofaceRatingRequeteEtRecupDonneesFichierXML(gintSocieteSelectionne, SocieteSelectionne, "", "")

        If InfosRecup.Probleme = "0" Then
            CofaceRatingADDouMAJClient(InfosRecup)
        End If

        ' Tag receives the result whatever its Probleme code, failures included.
        Me.Tag = InfosRecup

        RecupdeInfosSocieteEnCours(False)

        If InfosRecup.Probleme = "4" Then
            Return False
        End If

        Return True
    End Function

    Private Sub RecupdeInfosSocieteEnCours(ByVal blnBloquerPopUp As Boolean)
        blnRecupEncours = blnBloquerPopUp
        btnPatientez.Visible = blnRecupEncours

        ' Refresh forces a repaint so the wait button shows before the synchronous request starts.
        Me.Refresh()
    End Sub
    Private Sub RemplirGrille()
        Dim TblRes As System.Data.DataRow
        Dim Ligne As Integer

        DataTableSociete.BeginInit()
        DataTableSociete.Clear()
        DataTableSociete.EndInit()

        If TableSocieteTrouvee.Rows.Count > 0 Then

            ' BeginLoadData suspends notifications and constraints while rows are bulk-added;
            ' EndLoadData restores them.
            DataTableSociete.BeginLoadData()

            For Ligne = 0 To TableSocieteTrouvee.Rows.Count - 1

                ' The filter is active when a name was given and the box is unticked. The match is
                ' case-insensitive because of CompareMethod.Text: with "dupont", "SARL DUPONT"
                ' gives InStr 6 and is kept, while "MARTIN" gives 0 and is skipped.
                If strRaisonSociale <> "" AndAlso chxRechercheEtendu.Checked = False AndAlso strRaisonSociale <> "" AndAlso chxRechercheEtendu.Checked = False AndAlso InStr(CStr(TableSocieteTrouvee.Rows(Ligne)("CS_RAISOC")), strRaisonSociale, CompareMethod.Text) = 0 Then Continue For

                TblRes = DataTableSociete.NewRow
                TblRes("CS_RAISOC") = TableSocieteTrouvee.Rows(Ligne)("CS_RAISOC")
                TblRes("CS_VILLE") = TableSocieteTrouvee.Rows(Ligne)("CS_VILLE")
                TblRes("CS_LACT") = TableSocieteTrouvee.Rows(Ligne)("CS_LACT")
                TblRes("CS_CPOS") = TableSocieteTrouvee.Rows(Ligne)("CS_CPOS")
                TblRes("CS_NSCRL") = TableSocieteTrouvee.Rows(Ligne)("CS_NSCRL")

                DataTableSociete.Rows.Add(TblRes)

            Next
            DataTableSociete.EndLoadData()
            AfficherGrilleVide(False)
        Else
            ' With no source rows, the box is ticked and locked. If it was unticked,
            ' CheckedChanged reruns RemplirGrille and RemplirDetail; the nested run finds it
            ' already ticked, so it raises no further change.
            AfficherGrilleVide(True)
            chxRechercheEtendu.Checked = True
            chxRechercheEtendu.Enabled = False
        End If
        ' Counts the filtered grid rows, not the source rows.
        LblNbSocietetrouvee.Text = "Nombre de sociétés trouvées : " & DataTableSociete.Rows.Count
    End Sub
    Private Sub RemplirDetail()
        ' The grid table holds only five columns, so the full record is looked up in the source by
        ' CS_NSCRL. When the grid is empty, the first source row is used. Quotes are doubled for
        ' the Select expression, so O'NEIL becomes 'O''NEIL'.
        If TableSocieteTrouvee.Rows.Count > 0 Then
            Dim Ligne As System.Data.DataRow()
            If GridViewSociete.IsEmpty Then
                Ligne = TableSocieteTrouvee.Select("CS_NSCRL='" & DirectCast(TableSocieteTrouvee.Rows(0)("CS_NSCRL"), String).Replace("'", "''") & "'")
            Else
                Ligne = TableSocieteTrouvee.Select("CS_NSCRL='" & DirectCast(GridViewSociete.GetFocusedDataRow.Item("CS_NSCRL"), String).Replace("'", "''") & "'")
            End If

            ' Same name filter as the grid; a non-matching row leaves the labels showing their
            ' previous values.
            If strRaisonSociale <> "" AndAlso chxRechercheEtendu.Checked = False AndAlso strRaisonSociale <> "" AndAlso chxRechercheEtendu.Checked = False AndAlso InStr(CStr(Ligne(0)("CS_RAISOC")), strRaisonSociale, CompareMethod.Text) = 0 Then Exit Sub

            lblRSContenu.Text = CStr(Ligne(0)("CS_RAISOC"))
            lbCPVilleContenu.Text = Ligne(0)("CS_CPOS").ToString & " - " & Ligne(0)("CS_VILLE").ToString
            lblActiviteContenu.Text = Ligne(0)("CS_LACT").ToString
            lblAdresseContenu.Text = Ligne(0)("CS_ADR").ToString
            lblCodeISINContenu.Text = Ligne(0)("CS_ISIN").ToString
            lblCodeNAFContenu.Text = Ligne(0)("CS_CNAF").ToString
            lblCodePaysContenu.Text = Ligne(0)("CS_PAYS").ToString
            lblEmailContenu.Text = Ligne(0)("CS_EMAIL").ToString
            lblFaxContenu.Text = Ligne(0)("CS_FAX").ToString
            lblSigleContenu.Text = Ligne(0)("CS_SIGLE").ToString
            lblTelephoneContenu.Text = Ligne(0)("CS_TEL").ToString
            lblURLContenu.Text = Ligne(0)("CS_URL").ToString

        Else
            ' An empty source clears every detail label.
            lblRSContenu.Text = ""
            lbCPVilleContenu.Text = ""
            lblActiviteContenu.Text = ""
            lblAdresseContenu.Text = ""
            lblCodeISINContenu.Text = ""
            lblCodeNAFContenu.Text = ""
            lblCodePaysContenu.Text = ""
            lblEmailContenu.Text = ""
            lblFaxContenu.Text = ""
            lblSigleContenu.Text = ""
            lblTelephoneContenu.Text = ""
            lblURLContenu.Text = ""
        End If
    End Sub
    Private Sub AfficherGrilleVide(ByVal AfficherLabel As Boolean)
        If AfficherLabel Then
            lblAucunElementGrille.Text = Traduire("Aucune réponse à votre demande.")
            Me.GridControlSociete.Controls.Add(Me.lblAucunElementGrille)
            Me.lblAucunElementGrille.Location = New System.Drawing.Point(0, 27)
            Me.lblAucunElementGrille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
            ' The label is sized to the grid's width at the moment of the call.
            Me.lblAucunElementGrille.Size = New System.Drawing.Size(Me.GridControlSociete.Width, 20)
            Me.lblAucunElementGrille.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Me.lblAucunElementGrille.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
            Me.lblAucunElementGrille.Show()
            Return
        End If
        Me.lblAucunElementGrille.Hide()
    End Sub
    Private Sub FormCOFACEChoixSociete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strRaisonSociale = "" Then
            chxRechercheEtendu.Visible = False
        Else
            chxRechercheEtendu.Visible = True
        End If
        ' The grid is filled before GeneralAfficherForm, so the first display already shows the
        ' rows and the count.
        RemplirGrille()
        btnPatientez.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")
        GeneralAfficherForm(Me)
    End Sub
    Private Sub DataGrille_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlSociete.DoubleClick
        ' A double-click goes through BtnValider, so it passes the same Closing checks as the
        ' button.
        BtnValider.PerformClick()
    End Sub
    Private Sub FormCOFACEChoixSociete_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only OK closes are checked; any other result closes without fetching. The busy check
        ' comes first so a second OK during a fetch cannot start another request.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If blnRecupEncours = True Then
                e.Cancel = True
                Exit Sub
            End If
            If GridViewSociete.GetFocusedDataRow Is Nothing Then
                e.Cancel = True
                Exit Sub
            End If
            ' On failure, the message is shown and the dialog stays open so another company can be
            ' chosen.
            If RecupererSocieteSelectionnee() = False Then
                AlerteAfficherMessage(8136, "", "", "")
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub
    Private Sub chxRechercheEtendu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chxRechercheEtendu.CheckedChanged
        ' The grid is rebuilt before the detail, because RemplirDetail reads the newly focused
        ' row.
        RemplirGrille()
        RemplirDetail()
    End Sub
    Private Sub GridViewSociete_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewSociete.FocusedRowChanged
        RemplirDetail()
    End Sub

    Private Sub GridViewSociete_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewSociete.SelectionChanged
        RemplirDetail()
    End Sub
    Private Sub lblURLContenu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblURLContenu.LinkClicked

        Try
            ' Exceptions from Process.Start are swallowed, so a bad link does nothing.
            Dim Adresse As Uri = ObtenirAdresseWeb(lblURLContenu.Text)
            If Adresse IsNot Nothing Then
                Process.Start(Adresse.AbsoluteUri)
            End If
        Catch er As Exception
            'Erreur
        End Try

    End Sub

    Private Shared Function ObtenirAdresseWeb(ByVal strUrl As String) As Uri
        Dim Adresse As Uri = Nothing
        Dim strTexte As String = If(strUrl, "").Trim()
        If strTexte.IndexOf("://", StringComparison.Ordinal) < 0 Then strTexte = "http://" & strTexte
        If Uri.TryCreate(strTexte, UriKind.Absolute, Adresse) AndAlso (Adresse.Scheme = Uri.UriSchemeHttp OrElse Adresse.Scheme = Uri.UriSchemeHttps) Then
            Return Adresse
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the mailto: prefix unless it is already present in any letter case, then returns the
    ''' Uri only if the parsed scheme is mailto.
    ''' </summary>
    Private Shared Function ObtenirAdresseMail(ByVal strMail As String) As Uri
        Dim Adresse As Uri = Nothing
        Dim strTexte As String = If(strMail, "").Trim()
        If Not strTexte.StartsWith(Uri.UriSchemeMailto & ":", StringComparison.OrdinalIgnoreCase) Then strTexte = Uri.UriSchemeMailto & ":" & strTexte
        If Uri.TryCreate(strTexte, UriKind.Absolute, Adresse) AndAlso Adresse.Scheme = Uri.UriSchemeMailto Then
            Return Adresse
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Same pattern as the URL handler: the address is validated first, and shell errors are
    ''' swallowed.
    ''' </summary>
    Private Sub lblEmailContenu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Dim Adresse As Uri = ObtenirAdresseMail(lblEmailContenu.Text)
            If Adresse IsNot Nothing Then
                Process.Start(Adresse.AbsoluteUri)
            End If
        Catch er As Exception
            'Erreur
        End Try
    End Sub
End Class
