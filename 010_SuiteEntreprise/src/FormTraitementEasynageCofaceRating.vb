''' <summary>
''' Lists clients with no SIREN that belong to companies linked to a Coface account, then walks
''' through them one at a time so the user can pick the matching company and have the client record
''' updated. Load builds the company code list in strListeSocieteCoface, and RemplirGrille splices
''' that list into its query to fill DataTableGrille. The start and resume buttons run either the
''' Coface pass or the Ellisphere pass, depending on gblnEllisphereFonctionnel. Both passes set each
''' row's STATUS to 1 or -1 and refresh the progress panel through MAJInfosTraitement. A blank
''' STATUS marks a row still to process, and on close any -1 row turns the dialog result into Retry.
''' </summary>
Public Class FormTraitementEasynageCofaceRating

    Dim imagesResources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

    ''' <summary>
    ''' One label is created per form and reused for the empty-grid message; AfficherGrilleVide adds
    ''' it to the grid to show it and hides it again.
    ''' </summary>
    Dim lblAucunElementGrille As New DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Holds the SOC_CODE integers joined by ", " (codes 3 and 12 give "3, 12"). Load fills it and
    ''' RemplirGrille uses it as its IN list, so Load must run first; RemplirGrille is only called
    ''' once the list holds at least one code.
    ''' </summary>
    Dim strListeSocieteCoface As String = ""

    Public Sub New()
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau

        ' Logo
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo
        ' Traduction automatique des controles du formulaire
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub


    Private Sub RemplirGrille()
        Dim requete As String = ""
        Dim m_dataTable As DataTable
        Dim m_rowTire As DataRow
        Dim rowRecup As DataRow

        ' FIRST() with GROUP BY ID_CLIENT gives one row per client even when the client is linked
        ' to several listed companies, and SOCCODE is then one of those companies. Only clients
        ' whose SIREN is NULL or empty are kept.
        requete = "SELECT " _
                & "CLIENT.ID_CLIENT As ID_CLIENT, " _
                & "FIRST(CLI_RS) AS RS, " _
                & "FIRST(CLI_VILLE) AS VILLE, " _
                & "FIRST(CLI_CP) AS CP, " _
                & "FIRST(CLI_SIREN) AS SIREN, " _
                & "FIRST(CLI_AD1) AS AD1, " _
                & "FIRST(CLI_AD2) AS AD2, " _
                & "FIRST(SOC_CODE) AS SOCCODE, " _
                & "FIRST(CLI_TEL) AS TEL, " _
                & "FIRST(CLI_MAIL) AS MAIL " _
                & "FROM CLIENT, SOCIETE_CLIENT " _
                & "WHERE CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT AND (CLI_SIREN IS NULL OR CLI_SIREN='') AND SOC_CODE IN (" & strListeSocieteCoface & ") " _
                & "GROUP BY CLIENT.ID_CLIENT;"
        m_dataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)

        ' An empty result shows the "nothing to process" label instead of an empty grid.
        If m_dataTable.Rows.Count > 0 Then
            ' BeginLoadData and EndLoadData bracket the bulk add, so notifications and constraint
            ' checks are suspended until all rows are in.
            DataTableGrille.BeginLoadData()
            For Each rowRecup In m_dataTable.Rows
                m_rowTire = DataTableGrille.NewRow

                m_rowTire("CLI_RS") = rowRecup("RS")
                m_rowTire("CLI_VILLE") = rowRecup("VILLE")
                m_rowTire("CLI_CP") = rowRecup("CP")
                m_rowTire("CLI_SIREN") = rowRecup("SIREN")
                ' CLI_AD joins both address lines with a space for display, while AD1 and AD2 stay
                ' separate because the passes send them as two fields.
                m_rowTire("CLI_AD") = TurboDLL.General.TransformeCStr(rowRecup("AD1"), False, True) + " " + TurboDLL.General.TransformeCStr(rowRecup("AD2"), False, True)
                m_rowTire("CLI_AD1") = rowRecup("AD1")
                m_rowTire("CLI_AD2") = rowRecup("AD2")
                m_rowTire("SOC_CODE") = rowRecup("SOCCODE")
                m_rowTire("ID_CLIENT") = rowRecup("ID_CLIENT")
                m_rowTire("CLI_TEL") = rowRecup("TEL")
                ' A null mail is replaced in the source row so that CLI_MAIL receives an empty
                ' string.
                If rowRecup("MAIL") Is System.DBNull.Value Then
                    rowRecup("MAIL") = ""
                End If
                m_rowTire("CLI_MAIL") = rowRecup("MAIL")
                m_rowTire("NUM_EASY") = ""
                ' A blank STATUS means not yet processed. Both passes and the progress count
                ' depend on it.
                m_rowTire("STATUS") = ""

                DataTableGrille.Rows.Add(m_rowTire)
            Next
            DataTableGrille.EndLoadData()
            AfficherGrilleVide(False)
        Else
            AfficherGrilleVide(True)
        End If
    End Sub

    ''' <summary>
    ''' With True, the label is placed inside the grid at y 27, below the header, across the grid's
    ''' full width, and the start button text reports completion; with False, the label is only
    ''' hidden.
    ''' </summary>
    Private Sub AfficherGrilleVide(ByVal AfficherLabel As Boolean)
        If AfficherLabel = True Then
            lblAucunElementGrille.Text = TurboDLL.General.Traduire("Aucun tiré à sirener.")
            GridControlSiren.Controls.Add(lblAucunElementGrille)
            lblAucunElementGrille.Location = New Point(0, 27)
            lblAucunElementGrille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
            lblAucunElementGrille.Size = New Size(GridControlSiren.Width, 20)
            lblAucunElementGrille.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            lblAucunElementGrille.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
            lblAucunElementGrille.Show()
            btnDemarrer.Text = "Sirenisation terminée"
        Else
            lblAucunElementGrille.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Coface pass. It loops over every grid row in order and skips rows whose STATUS is already
    ''' set, so calling it again after a stop resumes at the first unprocessed row.
    ''' </summary>
    Private Sub EasynageDesTires()
        Dim m_rowTire As DataRow
        Dim dlg As FormChoixSocieteEasynage = Nothing
        Dim ici As CofaceRating1.CofaceRatingInfosTireCoface = Nothing
        Dim infosTire As CofaceRating1.CofaceRatingInfosTireSE2005 = Nothing

        Dim IgnorerQuestion As Boolean = False

        If DataTableGrille.Rows.Count > 0 Then
            DataTableGrille.BeginLoadData()
            For Each m_rowTire In DataTableGrille.Rows 'pour chaque client, on demande s'il correspond bien

                ' IgnorerQuestion turns True after the first row sent in this call, so alert 6926
                ' is asked before every later row. Answering No stops the loop and shows
                ' btnReprendre, leaving the remaining rows blank. The flag is reset on each call,
                ' so the first row of a resumed pass is not asked about.
                If IgnorerQuestion = True Then
                    Dim Reponse As MsgBoxResult

                    ' infosTire still holds the previous client here, so the message pairs the
                    ' last client handled with the next one.
                    Reponse = Alerte1.AlerteAfficherMessage(6926, infosTire.RS, m_rowTire("CLI_RS").ToString, "")
                    If Reponse = MsgBoxResult.No Then 'Si il ne veut pas poursuivre l'easynage, on arrete la prodédure
                        btnReprendre.Visible = True
                        Exit For
                    End If
                End If

                If m_rowTire("STATUS").ToString = "" Then 'On envoie la requete seulement si le tiré n'est pas déjà eassyné
                    ' Each column is copied into a fresh request object, and DBNull becomes an
                    ' empty string.
                    infosTire = New CofaceRating1.CofaceRatingInfosTireSE2005
                    infosTire.idSociete = m_rowTire("SOC_CODE")
                    infosTire.idTire = m_rowTire("ID_CLIENT")
                    If m_rowTire("CLI_RS") Is System.DBNull.Value Then
                        infosTire.RS = ""
                    Else
                        infosTire.RS = m_rowTire("CLI_RS")
                    End If
                    If m_rowTire("CLI_AD1") Is System.DBNull.Value Then
                        infosTire.Adresse1 = ""
                    Else
                        infosTire.Adresse1 = m_rowTire("CLI_AD1")
                    End If
                    If m_rowTire("CLI_AD2") Is System.DBNull.Value Then
                        infosTire.Adresse2 = ""
                    Else
                        infosTire.Adresse2 = m_rowTire("CLI_AD2")
                    End If
                    If m_rowTire("CLI_CP") Is System.DBNull.Value Then
                        infosTire.CP = ""
                    Else
                        infosTire.CP = m_rowTire("CLI_CP")
                    End If
                    If m_rowTire("CLI_VILLE") Is System.DBNull.Value Then
                        infosTire.Ville = ""
                    Else
                        infosTire.Ville = m_rowTire("CLI_VILLE")
                    End If
                    If m_rowTire("CLI_TEL") Is System.DBNull.Value Then
                        infosTire.Tel = ""
                    Else
                        infosTire.Tel = m_rowTire("CLI_TEL")
                    End If
                    If m_rowTire("CLI_MAIL") Is System.DBNull.Value Then
                        infosTire.MAIL = ""
                    Else
                        infosTire.MAIL = m_rowTire("CLI_MAIL")
                    End If
                    If m_rowTire("NUM_EASY") Is System.DBNull.Value Then
                        infosTire.NumEasy = ""
                    Else
                        infosTire.NumEasy = ""
                    End If
                    If m_rowTire("CLI_SIREN") Is System.DBNull.Value Then
                        infosTire.SIREN = ""
                    Else
                        infosTire.SIREN = m_rowTire("CLI_SIREN")
                    End If

                    ' The dialog receives the client data. On OK, its Tag carries the chosen
                    ' company, which is used both for the update and as the source of the SIREN
                    ' written back to the grid.
                    dlg = New FormChoixSocieteEasynage(infosTire)
                    dlg.ShowDialog()
                    If dlg.DialogResult = DialogResult.OK Then
                        ' STATUS is 1 when the update reports success and -1 otherwise. A
                        ' cancelled dialog also gives -1, so that row is not offered again by this
                        ' form.
                        If CofaceRating1.CofaceRatingEasynageMAJClient(infosTire, dlg.Tag) = True Then
                            m_rowTire("STATUS") = 1
                        Else
                            m_rowTire("STATUS") = -1
                        End If
                        ici = dlg.Tag
                        ' The SIREN from the chosen company is shown in the grid whether or not
                        ' the update succeeded.
                        m_rowTire("CLI_SIREN") = ici.SIREN
                    Else
                        m_rowTire("STATUS") = -1
                    End If
                    IgnorerQuestion = True
                End If
                ' Progress is refreshed for every row, whether it was processed or skipped.
                MAJInfosTraitement(m_rowTire("CLI_RS").ToString)

            Next
            DataTableGrille.EndLoadData()
        End If
    End Sub


    ''' <summary>
    ''' Ellisphere pass. It follows the same loop, question, STATUS and progress rules as
    ''' EasynageDesTires, but uses the Ellisphere dialog, update call and Tag type. A change to one
    ''' pass usually has to be mirrored in the other.
    ''' </summary>
    Private Sub EasynageDesTiresEllisphere()
        Dim m_rowTire As DataRow
        Dim dlg As FormChoixSocieteEasynageEllisphere = Nothing
        Dim ici As ModuleEllisphere.clsEllisphereInfosTireIssuEllisphere = Nothing

        Dim infosTire As ModuleEllisphere.clsEllisphereInfosTireSaisieClient = Nothing

        Dim IgnorerQuestion As Boolean = False

        If DataTableGrille.Rows.Count > 0 Then
            DataTableGrille.BeginLoadData()
            For Each m_rowTire In DataTableGrille.Rows 'pour chaque client, on demande s'il correspond bien

                If IgnorerQuestion = True Then
                    Dim Reponse As MsgBoxResult

                    ' As in the Coface pass, infosTire holds the previous client here.
                    Reponse = Alerte1.AlerteAfficherMessage(6926, infosTire.RS, m_rowTire("CLI_RS").ToString, "")
                    If Reponse = MsgBoxResult.No Then 'Si il ne veut pas poursuivre l'easynage, on arrete la prodédure
                        btnReprendre.Visible = True
                        Exit For
                    End If
                End If

                If m_rowTire("STATUS").ToString = "" Then 'On envoie la requete seulement si le tiré n'est pas déjà eassyné
                    infosTire = New ModuleEllisphere.clsEllisphereInfosTireSaisieClient
                    infosTire.idSociete = m_rowTire("SOC_CODE")
                    infosTire.idTire = m_rowTire("ID_CLIENT")
                    If m_rowTire("CLI_RS") Is System.DBNull.Value Then
                        infosTire.RS = ""
                    Else
                        infosTire.RS = m_rowTire("CLI_RS")
                    End If
                    If m_rowTire("CLI_AD1") Is System.DBNull.Value Then
                        infosTire.Adresse1 = ""
                    Else
                        infosTire.Adresse1 = m_rowTire("CLI_AD1")
                    End If
                    If m_rowTire("CLI_AD2") Is System.DBNull.Value Then
                        infosTire.Adresse2 = ""
                    Else
                        infosTire.Adresse2 = m_rowTire("CLI_AD2")
                    End If
                    If m_rowTire("CLI_CP") Is System.DBNull.Value Then
                        infosTire.CP = ""
                    Else
                        infosTire.CP = m_rowTire("CLI_CP")
                    End If
                    If m_rowTire("CLI_VILLE") Is System.DBNull.Value Then
                        infosTire.Ville = ""
                    Else
                        infosTire.Ville = m_rowTire("CLI_VILLE")
                    End If
                    If m_rowTire("CLI_TEL") Is System.DBNull.Value Then
                        infosTire.Tel = ""
                    Else
                        infosTire.Tel = m_rowTire("CLI_TEL")
                    End If
                    If m_rowTire("CLI_MAIL") Is System.DBNull.Value Then
                        infosTire.MAIL = ""
                    Else
                        infosTire.MAIL = m_rowTire("CLI_MAIL")
                    End If
                    If m_rowTire("NUM_EASY") Is System.DBNull.Value Then
                        infosTire.NumEasy = ""
                    Else
                        infosTire.NumEasy = ""
                    End If
                    If m_rowTire("CLI_SIREN") Is System.DBNull.Value Then
                        infosTire.SIREN = ""
                    Else
                        infosTire.SIREN = m_rowTire("CLI_SIREN")
                    End If
                    dlg = New FormChoixSocieteEasynageEllisphere(infosTire)

                    dlg.ShowDialog()
                    If dlg.DialogResult = DialogResult.OK Then
                        ' Success gives STATUS 1; a failed update or a cancelled dialog gives -1.
                        If ModuleEllisphere.EllisphereEasynageMAJClient(infosTire, dlg.Tag) = True Then
                            m_rowTire("STATUS") = 1
                        Else
                            m_rowTire("STATUS") = -1
                        End If
                        ici = dlg.Tag
                        m_rowTire("CLI_SIREN") = ici.SIREN
                    Else
                        m_rowTire("STATUS") = -1
                    End If
                    IgnorerQuestion = True
                End If
                MAJInfosTraitement(m_rowTire("CLI_RS").ToString)

            Next
            DataTableGrille.EndLoadData()
        End If
    End Sub

    ''' <summary>
    ''' Called before a pass. It sets the progress maximum to the row count and the position to 0.
    ''' With no rows, it shows 1 of 1 and 100 % and turns the start button into a finish button.
    ''' </summary>
    Private Sub InitInfosTraitement()
        PanelAvancement.Visible = True
        If DataTableGrille.Rows.Count > 0 Then
            lblAvancementContenu.Text = "Sirenisation du tiré : " + DataTableGrille.Rows(0)("CLI_RS").ToString
            pgAvancement.Properties.Maximum = DataTableGrille.Rows.Count
            pgAvancement.Text = 0
            lblPourcentageContenu.Text = "0"
        Else
            lblAvancementContenu.Text = "Aucun tiré à sirener."
            pgAvancement.Properties.Maximum = 1
            pgAvancement.Text = 1
            btnDemarrer.Text = "Sirenisation terminée"
            btnDemarrer.Visible = True
            btnArreter.Visible = False
            lblPourcentageContenu.Text = "100"
        End If
    End Sub

    ''' <summary>
    ''' Progress counts the rows whose STATUS is no longer blank. For example, 3 of 7 rows done
    ''' gives 300 / 7 = 42.86, which Fix truncates to 42. The label reads "100" only when every row
    ''' has a status.
    ''' </summary>
    Private Sub MAJInfosTraitement(ByVal strRSTire As String)
        lblAvancementContenu.Text = "Sirenisation du tiré : " + strRSTire
        pgAvancement.Properties.Maximum = DataTableGrille.Rows.Count
        ' The Select filter picks the rows whose STATUS is still blank.
        Dim l As DataRow() = DataTableGrille.Select("STATUS=''")
        pgAvancement.Text = DataTableGrille.Rows.Count - l.Length
        lblPourcentageContenu.Text = Fix((pgAvancement.Text * 100) / pgAvancement.Properties.Maximum).ToString()
        If lblPourcentageContenu.Text = "100" Then
            btnDemarrer.Text = "Sirenisation Terminée"
            btnDemarrer.Visible = True
            btnArreter.Visible = False
            ' Once the button carries OK, its next click closes the form instead of starting a new
            ' pass.
            btnDemarrer.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub FormTraitementEasynageCofaceRating_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' The help topic is set before the request is handed to the main form's help handler.
        Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule, "#Sirénisation", "TURBO@RATING")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormTraitementEasynageCofaceRating_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim requete As String
        Dim m_dataTable As DataTable
        Dim rowRecup As DataRow
        Dim idCpt As Integer = 0

        ' Only companies that have a Coface account are kept. CInt below makes the list hold plain
        ' integers before it goes into the IN clause.
        requete = "SELECT SOC_CODE FROM SOCIETE, COMPTE_COFACE WHERE COMPTE_COFACE.ID_COFACE=SOCIETE.ID_COFACE;"
        m_dataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If Not m_dataTable Is Nothing AndAlso m_dataTable.Rows.Count > 0 Then
            For Each rowRecup In m_dataTable.Rows
                ' A separator is added before every code except the first.
                If idCpt > 0 Then
                    strListeSocieteCoface = strListeSocieteCoface & ", "
                End If
                strListeSocieteCoface = strListeSocieteCoface & CInt(rowRecup("SOC_CODE")).ToString()
                idCpt += 1
            Next
            RemplirGrille()
        Else
            ' With no Coface company, an alert is shown and the form closes with Abort.
            Alerte1.AlerteAfficherMessage(8139, "", "", "")
            Me.DialogResult = DialogResult.Abort
            Me.Close()
            AfficherGrilleVide(True)
        End If

        ' With nothing to process, the start button becomes a close button returning OK.
        If DataTableGrille.Rows.Count = 0 Then
            btnDemarrer.Text = "Sirenisation terminée"
            btnDemarrer.DialogResult = DialogResult.OK

            btnArreter.Visible = False
            btnDemarrer.Visible = True
        End If

    End Sub

    Private Sub btnDemarrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDemarrer.Click
        ' A button with a DialogResult assigns it to the form before Click handlers run. Once
        ' btnDemarrer carries OK, this test fails and the click only closes the form.
        If Me.DialogResult = DialogResult.None Then
            btnArreter.Visible = True
            btnDemarrer.Visible = False

            ' The refreshes repaint the swapped buttons and the progress panel before the pass,
            ' which opens modal dialogs for each row.
            Me.Refresh()
            InitInfosTraitement()

            Me.Refresh()
            ' The global flag decides which provider's pass runs.
            If gblnEllisphereFonctionnel = True Then
                EasynageDesTiresEllisphere()
            Else
                EasynageDesTires()
            End If
        End If
    End Sub

    Private Sub btnReprendre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprendre.Click
        ' The pass is rerun from the top, and rows that already have a STATUS are skipped, so it
        ' continues where the user stopped.
        btnReprendre.Visible = False
        If gblnEllisphereFonctionnel = True Then
            EasynageDesTiresEllisphere()
        Else
            EasynageDesTires()
        End If
    End Sub

    Private Sub FormTraitementEasynageCofaceRating_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Any row left at -1, whether it failed or was cancelled, changes the result to Retry,
        ' overriding OK. The result then shows that at least one client was not updated.
        Dim l As DataRow() = DataTableGrille.Select("STATUS='-1'")
        If l.Length > 0 Then
            Me.DialogResult = DialogResult.Retry
        End If
    End Sub

End Class
