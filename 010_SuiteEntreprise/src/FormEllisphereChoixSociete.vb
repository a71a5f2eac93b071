' Shows the companies found by a search in a grid and fills a detail panel for the focused row.
' Each grid row copies name, city, activity, postal code and SIREN from the caller's table, and
' the detail panel reads the remaining columns from that same table. Focus and selection changes
' rebuild the detail, and a double-click on the grid clicks the validate button. When the dialog
' closes with OK, the focused row's SIREN goes to the Ellisphere unit synchronization and its
' result is left in Tag for the caller, unless the retrieval flag is raised.
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports ComponentFactory.Krypton.Toolkit

Public Class FormEllisphereChoixSociete
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"
    Private NombreSocieteesTrouvees As Integer
    ''' <summary>
    ''' Full source rows supplied by the caller. The grid holds only five of its columns, while the
    ''' detail panel reads the rest, such as address, NAF code and contact fields, from here.
    ''' </summary>
    Private TableSocieteTrouvee As DataTable
    Private BlnCliqueData As Boolean = False
    ''' <summary>
    ''' While True, the Closing handler cancels an OK close. It is raised and lowered together with
    ''' the wait button's visibility.
    ''' </summary>
    Private blnRecupEncours As Boolean = False
    Private strRaisonSociale As String = ""

#End Region


    ''' <summary>
    ''' Only stores the arguments; nothing is read from the table until Load fills the grid.
    ''' </summary>
    Public Sub New(ByVal NbSocieteesTrouvees As Integer, Optional ByRef TblSocieteTrouvee As DataTable = Nothing, Optional ByVal strRaisonSocialePP As String = "")
        MyBase.New()


        TableSocieteTrouvee = TblSocieteTrouvee
        NombreSocieteesTrouvees = NbSocieteesTrouvees
        strRaisonSociale = strRaisonSocialePP

        'This call is required by the Win Form Designer.
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        ' Called after InitializeComponent so the designer's controls exist by then.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' Created in code rather than by the designer, and placed inside the grid only when there are
    ''' no results.
    ''' </summary>
    Private lblAucunElementGrille As New DevExpress.XtraEditors.LabelControl

#Region "Sub Recherche"

    ''' <summary>
    ''' Sets the retrieval flag and shows or hides the wait button to match. Refresh repaints at
    ''' once so the button appears before any long work on the UI thread.
    ''' </summary>
    Private Sub RecupdeInfosSocieteEnCours(ByVal blnBloquerPopUp As Boolean)
        blnRecupEncours = blnBloquerPopUp
        btnPatientez.Visible = blnRecupEncours
        Me.Refresh()
    End Sub

    Private Sub RemplirGrille()
        'Permet d'initialiser une information interne sur la grille

        DataTableSociete.BeginInit()
        ' Clearing first lets a second call, from the extended-search handler, rebuild the grid
        ' instead of appending duplicate rows.
        DataTableSociete.Clear()
        DataTableSociete.EndInit()

        If TableSocieteTrouvee.Rows.Count > 0 Then

            ' Notifications and constraints stay suspended while the rows are added, until
            ' EndLoadData.
            DataTableSociete.BeginLoadData()
            Dim lignefichier As DataRow
            For i As Integer = 0 To TableSocieteTrouvee.Rows.Count - 1 ' On crée une boucle qui commence par 0 et finit à la taille du tableau trouvé 
                lignefichier = DataTableSociete.NewRow()
                lignefichier("RAISON_SOCIALE") = TableSocieteTrouvee.Rows(i).Item("RAISON_SOCIALE")
                lignefichier("VILLE") = TableSocieteTrouvee.Rows(i).Item("VILLE")
                lignefichier("ACTIVITE") = TableSocieteTrouvee.Rows(i).Item("ACTIVITE")
                ' CODE_POSTAL is typed String in the grid table, so a leading zero is kept, for
                ' example 01000 shows as 01000.
                lignefichier("CODE_POSTAL") = TableSocieteTrouvee.Rows(i).Item("CODE_POSTAL")
                lignefichier("SIREN") = TableSocieteTrouvee.Rows(i).Item("SIREN")
                DataTableSociete.Rows.Add(lignefichier)
            Next

            DataTableSociete.EndLoadData()
            AfficherGrilleVide(False)
        Else
            AfficherGrilleVide(True)
        End If

        ' Counts the grid table after the fill, so it shows 0 when the source table is empty.
        LblNbSocietetrouvee.Text = "Nombre de sociétés trouvées : " & DataTableSociete.Rows.Count

    End Sub

    Private Sub RemplirDetail()
        If TableSocieteTrouvee.Rows.Count > 0 Then

            Dim CeSiren As DataRow()

            ' An empty grid has no focused row, so the first source row is used instead.
            If GridViewSociete.IsEmpty Then
                CeSiren = TableSocieteTrouvee.Select("SIREN=" & DirectCast(TableSocieteTrouvee.Rows(0).Item("SIREN"), String))
            Else
                ' SIREN alone can match several rows, so the postal code narrows the match to the
                ' focused establishment. Single quotes are doubled to stay valid inside the quoted
                ' filter literal. For example, SIREN 123 with postal code 75001 gives SIREN=123
                ' AND CODE_POSTAL='75001'.
                CeSiren = TableSocieteTrouvee.Select("SIREN=" & DirectCast(GridViewSociete.GetFocusedDataRow.Item("SIREN"), String) & " AND CODE_POSTAL='" & (GridViewSociete.GetFocusedDataRow.Item("CODE_POSTAL")).ToString.Replace("'", "''") & "'")
            End If


            ' Only the first matching row is shown.
            lblRSContenu.Text = CeSiren(0).Item("RAISON_SOCIALE")
            lbCPVilleContenu.Text = CeSiren(0).Item("CODE_POSTAL").ToString & " - " & CeSiren(0).Item("VILLE").ToString
            lblActiviteContenu.Text = CeSiren(0).Item("ACTIVITE")
            lblAdresseContenu.Text = CeSiren(0).Item("ADRESSE")
            lblCodeNAFContenu.Text = CeSiren(0).Item("CODE_NAF")
            lblCodePaysContenu.Text = CeSiren(0).Item("CODE_PAYS")

            ' Fax, telephone, URL and mail may hold DBNull, which cannot be converted to String,
            ' so they become Nothing. The fields above are assigned without this check.
            If IsDBNull(CeSiren(0).Item("FAX")) Then
                lblFaxContenu.Text = Nothing
            Else
                lblFaxContenu.Text = CeSiren(0).Item("FAX")
            End If

            If IsDBNull(CeSiren(0).Item("TELEPHONE")) Then
                lblTelephoneContenu.Text = Nothing
            Else
                lblTelephoneContenu.Text = CeSiren(0).Item("TELEPHONE")
            End If

            If IsDBNull(CeSiren(0).Item("URL")) Then
                lblURLContenu.Text = Nothing
            Else
                lblURLContenu.Text = CeSiren(0).Item("URL")
            End If

            If IsDBNull(CeSiren(0).Item("MAIL")) Then
                lblEmailContenu.Text = Nothing
            Else
                lblEmailContenu.Text = CeSiren(0).Item("MAIL")
            End If

        Else
            ' With no source rows, every detail label is blanked.
            lblRSContenu.Text = ""
            lbCPVilleContenu.Text = ""
            lblActiviteContenu.Text = ""
            lblAdresseContenu.Text = ""
            lblCodeNAFContenu.Text = ""
            lblCodePaysContenu.Text = ""
            lblFaxContenu.Text = ""
            lblTelephoneContenu.Text = ""
            lblEmailContenu.Text = Nothing
            lblURLContenu.Text = Nothing

        End If

    End Sub

    Private Sub AfficherGrilleVide(ByVal AfficherLabel As Boolean)
        ' Places the label inside the grid at y 27, as wide as the grid, with the text centred
        ' horizontally at the top.
        If AfficherLabel Then
            lblAucunElementGrille.Text = TurboDLL.General.Traduire("Aucune réponse à votre demande.")
            GridControlSociete.Controls.Add(lblAucunElementGrille)
            ' on ajoute le label de type Aucun Resultat.
            lblAucunElementGrille.Location = New Point(0, 27)
            lblAucunElementGrille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            lblAucunElementGrille.Size = New System.Drawing.Size(GridControlSociete.Width, 20)
            lblAucunElementGrille.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            lblAucunElementGrille.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
            lblAucunElementGrille.Show()
        Else
            lblAucunElementGrille.Hide()
        End If
    End Sub

#End Region
#Region "FormLoad, Validation"

    ''' <summary>
    ''' The grid is filled here rather than in the constructor, once the form and its controls
    ''' exist.
    ''' </summary>
    Private Sub FormCOFACEChoixSociete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RemplirGrille()

        btnPatientez.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")
        General.GeneralAfficherForm(Me)

    End Sub

    Private Sub DataGrille_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlSociete.DoubleClick
        ' Reuses the validate button's click, so a double-click takes the same path as clicking
        ' that button.
        BtnValider.PerformClick()
    End Sub

    Private Sub FormCOFACEChoixSociete_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Closing fires for every close, and only an OK result is handled further here.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            'Si la récupération ne s'est pas terminée, on empêche la fermeture de la boite de dialogue

            If blnRecupEncours Then
                ' Keeps the dialog open until the retrieval flag is lowered.
                e.Cancel = True
            Else

                ' The chosen company is synchronized only when the dialog closes with OK, and the
                ' result is handed back to the caller through Tag. Cancel closes without
                ' synchronizing.
                ' With no company in the grid the dialog closes without a choice, as a cancel.
                Dim ligneFocus As DataRow = GridViewSociete.GetFocusedDataRow
                If ligneFocus IsNot Nothing Then
                    ' DirectCast requires SIREN to be held as a String in the grid table.
                    Dim strSiren As String = DirectCast(ligneFocus.Item("SIREN"), String)

                    ' Passes the SIREN and the application's selected company; Tag receives
                    ' whatever object the call returns.
                    Me.Tag = ModuleEllisphere.EllisphereSynchroUnitaireReturnObj(strSiren, General.gintSocieteSelectionne, Nothing, Nothing, Nothing, Nothing, False)
                End If

            End If
        End If
    End Sub

#End Region
#Region "Evènements de la grille"

    ''' <summary>
    ''' Rebuilds both the grid and the detail from the unchanged source table.
    ''' </summary>
    Private Sub chxRechercheEtendu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        RemplirGrille()
        RemplirDetail()

    End Sub

    Private Sub GridViewSociete_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewSociete.FocusedRowChanged
        ' Each focus move queries the source table again for the new row's detail.
        RemplirDetail()
    End Sub

    Private Sub GridViewSociete_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewSociete.SelectionChanged
        ' A selection change refreshes the detail the same way as a focus change.
        RemplirDetail()
    End Sub

#End Region
End Class
