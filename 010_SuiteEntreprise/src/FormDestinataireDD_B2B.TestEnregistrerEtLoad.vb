' Backs the B2B direct-debit recipient form. Integer-returning tests check whether pending edits
' to groups, mandates or the ultimate debtor need saving. Helpers fill the Coface rating panel and
' the unpaid-items grid, and write a changed account label back to DOMICILIATION_DESTINATAIRE and
' to the in-memory tables. The Load handler fills combos and branches on intIdDEST (-1 means
' creation). It sets blnActiverEventCboSelectChanged to False while it selects values
' programmatically and takes the SauvegarderDonnees snapshot, then sets it back to True.
' cbosCompte, objTableTemp and intIdDEST are shared across most of these routines.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.GestionFichierXML

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"


#End Region

    ''' <summary>
    ''' Returns 0 when no account is chosen or TestModificationChampsGroupes reports no change.
    ''' Returns 3 when objTableTemp has rows and GeneralConfirmerModifSiPlusieursSocietes returns
    ''' False. Returns 1 otherwise, including when objTableTemp is Nothing or empty.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer

        If cbosCompte.Text = "" Then Return 0 'Le cas où je valide uniquement si j'ai un Compte valide

        '== Test 1 : Si session vierge
        If TestModificationChampsGroupes() = False Then Return 0

        If objTableTemp IsNot Nothing Then
            If objTableTemp.Rows.Count <> 0 Then
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If
            End If
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Same flow and return codes as TestEnregistrerGroupes, except the change check is
    ''' TestModificationChampsMandats.
    ''' </summary>
    Private Function TestEnregistrerMandats() As Integer

        If cbosCompte.Text = "" Then Return 0 'Le cas où je valide uniquement si j'ai un Compte valide

        '== Test 1 : Si session vierge
        If TestModificationChampsMandats() = False Then Return 0

        If objTableTemp IsNot Nothing Then
            If objTableTemp.Rows.Count <> 0 Then
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If
            End If
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Test les modifications effectuées dans l'onglet ultime créditeur.
    ''' Indique s'il a modifié des données, s'il doit les créer au préalable, 
    ''' ou s'il a créé un nouvel ultimate debtor
    ''' </summary>
    ''' <returns>Return 2 : création de l'ultime créditeur
    ''' Return 1 : modification de l'ultime créditeur
    ''' Return 0: pas de modification 
    ''' Return 3 :modification du destinataire uniquement</returns>
    Private Function TestEnregistrerUltimateDebtor() As Integer
        ' Uses And rather than AndAlso, so both operands are evaluated. Any case where the licence
        ' flag is not 1 or the group box is hidden falls through to the final Return 0.
        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            ' In VB, comparing a String to Nothing treats Nothing as "", so an empty code also
            ' goes to the Else branch. A non-empty code that equals the placeholder prompt returns
            ' 0 here.
            If cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                If cbosCodeUltimateDebtorDEST.Text = "" OrElse cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un destinataire final -" Then
                    Return 0
                End If
            Else
                Return 0 'Le cas où je valide uniquement si j'ai un code ultimate créditeur valide
            End If

            Dim strIBAN As String

            strIBAN = RecupererIban().Trim

            ' A non-empty strUltimateRs means an existing ultimate debtor is loaded. The array is
            ' built slot for slot in the layout of donnees so the two can be compared by index.
            If strUltimateRs <> "" Then 'Il ne s'agit pas d'un nouveau destinataire
                Dim strListeDonnees() As String
                ReDim strListeDonnees(17)

                strListeDonnees(0) = cbosCodeDEST.Text
                strListeDonnees(1) = txtRaisonSociale.Text
                strListeDonnees(2) = txtAdresse1.Text
                strListeDonnees(3) = txtAdresse2.Text
                strListeDonnees(4) = cboCodePays.SelectedValue
                strListeDonnees(5) = txtIdentification.Text
                strListeDonnees(6) = txtMail.Text
                strListeDonnees(7) = cbosCompte.Text
                strListeDonnees(8) = strIBAN
                strListeDonnees(9) = txtNomBanque.Text
                strListeDonnees(10) = cboCodePaysBanque.SelectedValue
                strListeDonnees(11) = txtCodeBic.Text
                strListeDonnees(12) = cbosCodeUltimateDebtorDEST.Text
                strListeDonnees(13) = txtUltimateDebtorAdresse1.Text
                strListeDonnees(14) = txtUltimateDebtorAdresse2.Text
                strListeDonnees(15) = cboUltimateDebtorCodePays.SelectedValue
                strListeDonnees(16) = txtUltimateDebtorIdentification.Text
                strListeDonnees(17) = txtSIREN.Text

                'Déterminer s'il y a eu un changement ou non.
                For index As Integer = 12 To 16
                    ' Only slots 12 to 16 are compared: ultimate code, both address lines, country
                    ' and identification. For example, editing only txtUltimateDebtorAdresse2
                    ' makes index 14 differ and the function returns 1. Changes to slots 0-11 or
                    ' 17 do not count here.
                    If donnees(index) <> strListeDonnees(index) Then
                        Return 1
                    End If
                Next

            Else 'Il s'agit d'un nouveau destinataire

                'Si In a un nom de Créancier Ultime invalide, je signale l'existence d'un doublon'

                If SiDoublonUltimateDebtor(cbosCodeUltimateDebtorDEST.Text, intIdDEST) Then
                    Return 2
                End If

                ''Si pas de pb alors je peux enregistrer les données de l'UD
                Return 3

            End If
            ' Reached when an existing ultimate debtor has identical values in slots 12 to 16.
            Return 0
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Permet de déterminer s'il existe un doublon d'ultimate debtor en base (clé primaire = code UD).
    ''' </summary>
    Public Function SiDoublonUltimateDebtor(ByVal StrULTDBTRS As String, ByVal intIdDEST As Integer) As Boolean
        Dim strConsult As String
        Dim objTab As DataTable

        ' Matches on both ULTDBT_RS and ID_DEST, so the same code under another recipient is not
        ' counted. Single quotes are doubled so that a name containing an apostrophe stays inside
        ' the SQL literal.
        strConsult = " SELECT * FROM ULTIMATE_DEBTOR  WHERE ULTDBT_RS = '" & Replace(StrULTDBTRS, "'", "''") & "' AND ID_DEST = " & intIdDEST & " ; "

        objTab = New DataTable
        ' The empty table created on the previous line is replaced by the query result.
        objTab = TurboDLL.RecupererDonneesBase(strConsult, ModuleSEPADebitDirectB2B.BDD, True)
        If objTab Is Nothing Then
            Return False
        End If

        ' A match shows alert 5714 and returns False. True is returned only for an empty, non-null
        ' result.
        If objTab.Rows.Count <> 0 Then
            AlerteAfficherMessage(5714) 'Identifiant destinataire déjà utilisé
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Does nothing unless gintActiverCofaceRating is 1. Every value is read from the first row, so
    ''' a non-null table with no rows makes Rows(0) throw.
    ''' </summary>
    Private Sub RemplirChampsCoface(ByVal strSiren As String)

        'Pour la coface :

        If gintActiverCofaceRating = 1 Then

            ' Coface
            Dim dtInfoCoface As DataTable

            dtInfoCoface = Portefeuille.PortefeuilleRecupererDonneesCoface(strSiren)

            ' Cleared first so that a Nothing result leaves the chart empty rather than showing
            ' the previous recipient.
            ChartControlGraphique.DataSource = Nothing

            If dtInfoCoface IsNot Nothing Then

                'Si le destinataire existe déjà

                ChartControlGraphique.DataSource = remplirGraphique(dtInfoCoface.Rows(0), ChartControlGraphique)


                Dim dateCoface As Date

                'Récupération du score Coface
                If IsNumeric(dtInfoCoface.Rows(0).Item("CLI_RATING")) Then
                    Dim dblScoreCoface As Double
                    dblScoreCoface = dtInfoCoface.Rows(0).Item("CLI_RATING")

                    ' Bands are 1-3, 4-6 and 7-10. A numeric score outside them, such as 0 or a
                    ' fractional 3.5, hides the label. A non-numeric score shows "Score absent" on
                    ' black.
                    If dblScoreCoface >= 1 And dblScoreCoface <= 3 Then
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#D61818")
                        lblRisqueCouleur.Text = "Risque fort"
                        lblRisqueCouleur.Visible = True
                    ElseIf dblScoreCoface >= 4 And dblScoreCoface <= 6 Then
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#94422A")
                        lblRisqueCouleur.Text = "Risque moyen"
                        lblRisqueCouleur.Visible = True
                    ElseIf dblScoreCoface >= 7 And dblScoreCoface <= 10 Then
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#108C4D")
                        lblRisqueCouleur.Text = "Risque faible"
                        lblRisqueCouleur.Visible = True
                    Else
                        lblRisqueCouleur.Visible = False
                    End If
                Else
                    lblRisqueCouleur.BackColor = Color.Black
                    lblRisqueCouleur.Text = "Score absent"
                    lblRisqueCouleur.Visible = True
                End If

                ' The panel border copies the label colour even when the label is hidden, so it
                ' keeps the previous colour in that case.
                pnlCoface.Appearance.BorderColor = lblRisqueCouleur.BackColor

                Dim strTendance As String

                strTendance = dtInfoCoface.Rows(0).Item("CLI_TENDANCE").ToString

                ' Trend markers "-", "+" and "=" select the down, up and flat arrows. Any other
                ' value clears the image.
                If strTendance = "-" Then
                    pctTendance.Image = My.Resources.nav_down_right_red
                ElseIf strTendance = "+" Then
                    pctTendance.Image = My.Resources.nav_up_right_green
                ElseIf strTendance = "=" Then
                    pctTendance.Image = My.Resources.nav_right_blue
                Else
                    pctTendance.Image = Nothing
                End If

                'Récupération de la date
                dateCoface = dtInfoCoface.Rows(0).Item("DATE_RATING")
                ' DATE_RATING is assigned to a Date, so a non-date value such as DBNull throws
                ' here.
                lblDateInfo.Text = dateCoface.ToShortDateString()

                'On met le siren en readonly s'il a été renseigné à la création
                txtSIREN.Properties.ReadOnly = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Loads every SUIVI_IMPAYE row for intIdDEST and binds the grid to the result, even when that
    ''' result is Nothing.
    ''' </summary>
    Private Sub LoadImpaye()
        Dim dtInfoImpaye As New DataTable

        dtInfoImpaye = TurboDLL.RecupererDonneesBase("SELECT * FROM SUIVI_IMPAYE WHERE ID_DEST = " & intIdDEST, ModuleSEPADebitDirectB2B.BDD, True)
        GridControlSuiviImpaye.DataSource = dtInfoImpaye

        'Message "aucun impayé"
        If dtInfoImpaye Is Nothing OrElse dtInfoImpaye.Rows.Count = 0 Then
            lblAucunImpaye.Visible = True
        Else
            lblAucunImpaye.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Returns True without doing anything when there is no combo, no account text, or no selected
    ''' domiciliation (-1). Returns False only when the UPDATE affects zero rows or an exception is
    ''' caught, and both cases are logged.
    ''' </summary>
    Private Function TestMajDomiciliation() As Boolean
        Try
            If Not IsNothing(cbosCompte) Then
                If IsNothing(cbosCompte.Text) Then Return True
                If cbosCompte.Text.ToString = String.Empty Then Return True
                If intDodCodeSelectionne = -1 Then Return True
            Else
                Return True
            End If

            Dim strWHERE As String = String.Format("DOD_CODE = {0}", intDodCodeSelectionne)
            Dim strDomiciliation As String = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(ModuleSEPADebitDirectB2B.BDD(), "DOMICILIATION_DESTINATAIRE", "DOD_AGENCE", strWHERE)

            ' The comparison ignores case. For example, a stored "Agence A" with combo text
            ' "agence a" skips the UPDATE, but both in-memory tables below still receive the combo
            ' text.
            If String.Compare(strDomiciliation, cbosCompte.Text, True) <> 0 Then

                Dim strMaj As String
                strMaj = "UPDATE DOMICILIATION_DESTINATAIRE SET " & "DOD_AGENCE = '" & Replace(cbosCompte.Text.ToString, "'", "''") & "' WHERE DOD_CODE = " & intDodCodeSelectionne.ToString
                If ExecuterRequete(strMaj, ModuleSEPADebitDirectB2B.BDD) = 0 Then
                    TurboDLL.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de destinataire SDD ")
                    Return False
                End If

            End If
            ' Row 0 of objTableTemp is updated only when that table has a DOD_AGENCE column.
            If Not IsNothing(objTableTemp) AndAlso objTableTemp.Rows.Count > 0 AndAlso objTableTemp.Columns.Contains("DOD_AGENCE") Then
                objTableTemp.Rows(0).Item("DOD_AGENCE") = cbosCompte.Text
            End If

            If Not IsNothing(objTabledestinataire) Then
                ' The row position is found in objTabledestinataire but applied to objTableTemp.
                ' The two tables must therefore keep the same row order.
                Dim dRows() As DataRow = objTabledestinataire.Select("DOD_CODE = " & intDodCodeSelectionne)
                If Not IsNothing(dRows) AndAlso dRows.Length > 0 Then
                    Dim i As Integer = objTabledestinataire.Rows.IndexOf(dRows(0))
                    If Not IsNothing(i) AndAlso i <> -1 Then
                        objTableTemp.Rows(i).Item("DOD_AGENCE") = cbosCompte.Text
                    End If

                End If

            End If

            Return True

        Catch ex As Exception
            ' The message and stack trace are appended to the log entry before returning False.
            TurboDLL.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de destinataire SDD : " & ex.Message & ex.StackTrace)
            Return False

        End Try

    End Function

#Region "Helpers"
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        ' Keys.Enter and Keys.Return are the same value. Pressing it sends a Tab, which moves
        ' focus to the next control.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")

        End If

        If e.KeyCode <> Keys.Enter And e.KeyCode <> Keys.Return Then
            ' The name check looks only at the immediate base type, so it matches controls
            ' deriving directly from a class named ComboBox. ActiveControl must not be Nothing.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 3 is what Ctrl+C produces. Copying from a combo therefore clears the
        ' leave flag that other keys set in Form_KeyDown.
        If Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

    Private Sub FormDestinataireDD_B2B_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help anchor depends on the mode: "#Creer" for a new recipient (-1), "#Modifier"
        ' otherwise.
        If intIdDEST = -1 Then
            AideMajParametres(ModuleSEPADebitDirect.SDD_DESTINATAIRES, "#Creer")
        Else
            AideMajParametres(ModuleSEPADebitDirect.SDD_DESTINATAIRES, "#Modifier")
        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

#End Region

    Private Sub FormDestinataireDD_B2B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim imglstImages As ImageList
        Dim rm As Resources.ResourceManager

        ' The Coface button is disabled at load regardless of the licence flag. Only the panel
        ' depends on gintActiverCofaceRating.
        loadDomiciliations()
        btnCoface2.Visible = False
        btnCoface2.BackColor = ColorTranslator.FromHtml("#D61818")

        If gintActiverCofaceRating <> 1 Then
            PanelControlCoface.Enabled = False
        End If
        btnCoface.Enabled = False

        RITE_GridViewGroupe_CFONB.Mask.EditMask = General.setEditMask("CFONB+ESPACE", GROUPE_DETAIL)
        RICB_GridViewGroupe_Repere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RICB_GridViewGroupe_Repere.Mask.EditMask = General.setEditMask("CFONB+ESPACE", GROUPE_DETAIL)


        RITE_GridViewGroupe_Montant.Mask.EditMask = TurboDLL.General.setEditMaskMontant(GROUPE_DETAIL, 2)

        imglstImages = New ImageList
        imglstImages.TransparentColor = Color.Transparent
        ' Reads the "images" file-based resources from the application folder. All resources are
        ' released once the search icon has been copied into the image list.
        rm = Resources.ResourceManager.CreateFileBasedResourceManager( _
           "images", My.Application.Info.DirectoryPath, Nothing)
        General.GeneralAjouterImage("toolbar_rechercher", rm, imglstImages)
        rm.ReleaseAllResources()
        btnListeBanques.ImageList = imglstImages
        btnListeBanques.ImageIndex = 0

        ' The combos are filled while blnActiverEventCboSelectChanged still has its incoming
        ' value. It is forced to False only afterwards, before the programmatic selections below.
        DebitDirect.SDDRemplirComboDest(objTableCodesDEST, cbosCodeDEST, blnActiverEventCboSelectChanged, blnIsB2b)
        DebitDirect.SDDRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
        VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, , , , blnActiverEventCboSelectChanged)

        PreremplirDataGridMandat()

        blnActiverEventCboSelectChanged = False
        If intIdDEST <> -1 Then 'Modification
            Me.Text = TurboDLL.General.Traduire("Modification d'un destinataire")

            cbosCodeDEST.SelectedValue = intIdDEST

            RemplirChampsDEST(cbosCodeDEST.SelectedValue)

            ' History is disabled only when profile management is on and the current user's
            ' profile forbids history. Both settings are stored encrypted and compared to "oui"
            ' after DeCrypter.
            If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                If DeCrypter((ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE)) = "oui" Then
                    btnHistorique.Enabled = False
                Else
                    btnHistorique.Enabled = True
                End If
            Else
                btnHistorique.Enabled = True
            End If

        Else 'Création

            Me.Text = TurboDLL.General.Traduire("Nouveau destinataire")

            cbosCodeDEST.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1

            txtCodeBic.Reset()

            PreremplirDataGridGroupe()

            RemplirComboBoxEditICSMandat(-1, Nothing)
        End If

        ' The snapshot is taken after the fields are filled but before the flags are reset and the
        ' "FR" defaults are applied. The default countries are therefore not part of the saved
        ' state.
        SauvegarderDonnees(False, False, False)
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False
        If intIdDEST = -1 Then 'Pays sélectionné par défaut uniquement dans le cas de la création
            cboCodePays.SelectedValue = "FR"
            cboCodePaysBanque.SelectedValue = "FR"
        End If

        'Affichage onglet de paramétrage de l'ultimate créditeur ou non 
        'en fonction de la licence et de la base de données.
        If gintUltimate = 1 Then
            ' The tab header, and with it the ultimate debtor tab, is shown only when gintUltimate
            ' is 1.
            xtcDestinataire.ShowTabHeader = DevExpress.Utils.DefaultBoolean.True
            sub_Initialiser_UltimateDebtor()
        Else
            xtcDestinataire.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        End If

        gbxMandats.Visible = True


        ' Runs the raison sociale leave logic once at load, passing Nothing for both arguments.
        txtRaisonSociale_Leave(Nothing, Nothing)

        'Pour la coface :

        If gintActiverCofaceRating <> 1 Then
            LabelControl8.Visible = False
            PanelControlCoface.Visible = False
            ' With Coface off, the grid grows by the gap between the panel and the grid, then
            ' takes the panel's position. For example, panel Y=100 and grid Y=300 with height 200
            ' give height 400 at Y=100.
            GridControlSuiviImpaye.Size = New Size(GridControlSuiviImpaye.Size.Width, GridControlSuiviImpaye.Size.Height + (GridControlSuiviImpaye.Location.Y - PanelControlCoface.Location.Y))

            GridControlSuiviImpaye.Location = PanelControlCoface.Location
            LabelControl7.Location = LabelControl8.Location
            ' Recentres the "no unpaid items" label vertically on the resized grid. It uses the
            ' grid's new top plus half its height, minus half the label's height.
            lblAucunImpaye.Location = New Point(lblAucunImpaye.Location.X, CInt(GridControlSuiviImpaye.Location.Y + GridControlSuiviImpaye.Size.Height / 2 - lblAucunImpaye.Size.Height / 2))

        End If

    End Sub

    Private Sub btnHistorique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorique.Click
        ' Opens the history dialog modally for the current raison sociale and code. Using disposes
        ' the dialog once it closes.
        Using frmHistorique As New SuiteEntreprise.FormHistoriqueFicheClient(txtRaisonSociale.Text, cbosCodeDEST.Text)
            frmHistorique.ShowDialog()
        End Using
    End Sub


End Class
