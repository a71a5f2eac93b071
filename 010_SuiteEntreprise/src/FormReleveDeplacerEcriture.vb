' Lets the user pick a destination company and account, then reassigns the entries selected in the
' statement or reconciliation grid to that account. Load fills the company combo and shows the
' source account, taken either from the current search element or from the selected reconciliation
' rows when they all share one DOS_CODE. Choosing a company takes a lock on it and reloads the
' account combo. Choosing an account fills the RIB fields and enables Valider. When the dialog
' closes with OK and the user confirms, DeplacerEcriture builds one UPDATE per movable row and
' runs them all as one transaction. The shared flag blnActiverEventCboSelectChanged stops both
' combo handlers from running while the code itself changes a combo's source or selection.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.ComponentModel

''' <summary>
''' Dialog that moves the entries selected in the statement or reconciliation grid to another
''' account. The confirmation and the move both run in Closing. After a successful move, the
''' balances of every account the entries came from and of the new account are recalculated.
''' </summary>
Public Class FormReleveDeplacerEcriture
    ''' <summary>
    ''' Company list bound to cboNouveauSociete, with a sentinel row whose SOC_CODE is -1 inserted
    ''' at the top.
    ''' </summary>
    Dim objTableSocietes As New DataTable
    Dim objTableComptes As New DataTable
    ''' <summary>
    ''' Set from the global selection in the constructor, then overwritten for each selected row in
    ''' DeplacerEcriture.
    ''' </summary>
    Dim intIdEcriture As Integer = -1
    ''' <summary>
    ''' -1 means the entries have no source account; otherwise this account is excluded from the
    ''' destination list.
    ''' </summary>
    Dim intIdAncienCompte As Integer = -1
    ''' <summary>
    ''' Last company accepted by the lock check, restored in the combo when a later choice is
    ''' refused.
    ''' </summary>
    Dim intIdNouvelleSociete As Integer = -1
    ''' <summary>
    ''' -1 stands both for the "unassigned" sentinel row and for no choice yet; it is the value
    ''' written into DOS_CODE by the update.
    ''' </summary>
    Dim intIdNouveauCompte As Integer = -1
    ' The accounts the moved entries come from, whose balances are recalculated after the move.
    Dim lstIdAnciensComptes As New HashSet(Of Integer)
    ''' <summary>
    ''' Read by both SelectedIndexChanged handlers; set to False around selection and DataSource
    ''' changes made by code, so they don't reload accounts or read a row at an invalid index.
    ''' </summary>
    Dim blnActiverEventCboSelectChanged As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Icône de l'application
        Me.Icon = General.IconeSuiteEntreprise

        'Récupère l'id de la ligne sélectionnée
        intIdEcriture = General.gintIdElementSelectionne

        'Rechercher le control à traduire
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Resets the destination account. With the sentinel company, the lone "unassigned" row stays
    ''' selected and Valider keeps the state RemplirComboComptes gave it. Otherwise the selection,
    ''' text and RIB fields are cleared and Valider is disabled until an account is picked.
    ''' </summary>
    Private Sub ViderChampsCompte()
        intIdNouveauCompte = -1

        If CDbl(TransformeCStr(cboNouveauSociete.SelectedValue)) = -1 Then
            cboNouveauCompte.SelectedIndex = 0

        Else
            ' The guard is off because the account handler would index objTableComptes.Rows at
            ' SelectedIndex -1.
            blnActiverEventCboSelectChanged = False
            cboNouveauCompte.SelectedIndex = -1

            blnActiverEventCboSelectChanged = False
            cboNouveauCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            ' Clears any text still shown in the combo after the selection is removed.
            cboNouveauCompte.ResetText()

            Me.txtnumNouveauRib1.Text = ""
            Me.txtnumNouveauRib2.Text = ""
            Me.txtnumNouveauRib3.Text = ""
            Me.txtnumNouveauRib4.Text = ""

            Me.btnValider.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the companies that have at least one account with a NO_EMETTEUR row for the fixed
    ''' application code. DISTINCT collapses the join, which yields one row per matching account.
    ''' </summary>
    Private Sub RemplirComboSociete()
        Dim strSql As String
        Dim objSociete As DataRow

        blnActiverEventCboSelectChanged = False

        strSql = "SELECT DISTINCT SOCIETE.SOC_CODE, SOCIETE.SOC_NOM " & _
        "from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
        "WHERE DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
        "AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE " & _
        "AND NO_EMETTEUR.APPL_CODE = 'TRVW' "

        ' When restricted, only accounts whose codes appear in the prebuilt comma-separated
        ' gstrListeComptes are considered.
        If General.gblnRestreindreSociete = True Then strSql = strSql & " AND DOMICILIATION_SOCIETE.DOS_CODE IN (" & General.gstrListeComptes & ") "

        strSql = strSql & " ORDER BY  SOCIETE.SOC_NOM; "

        objTableSocietes = Nothing
        objTableSocietes = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD)

        If Not objTableSocietes Is Nothing Then

            ' The sentinel row lets the user move entries to no account; ViderChampsCompte and
            ' RemplirComboComptes test for its -1 value.
            objSociete = objTableSocietes.NewRow

            objSociete("SOC_CODE") = -1
            objSociete("SOC_NOM") = "Ecriture non affectée"
            objTableSocietes.Rows.InsertAt(objSociete, 0)

            ' The binding is cleared before rebinding, so the combo picks up the new table and its
            ' members.
            cboNouveauSociete.DataSource = Nothing
            cboNouveauSociete.DataSource = objTableSocietes
            cboNouveauSociete.DisplayMember = "SOC_NOM"
            cboNouveauSociete.ValueMember = "SOC_CODE"

        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Rebuilds the account list for the selected company. For a real company it loads that
    ''' company's accounts with the application code and a DOS_NUM_PREM_RLV value, excluding the
    ''' source account. For the sentinel company it builds a one-row table with -1. An empty list
    ''' hides the combo and shows lblAucunCompte.
    ''' </summary>
    Private Sub RemplirComboComptes()
        Dim strSql As String
        Dim objNewCompteLigne As DataRow


        blnActiverEventCboSelectChanged = False

        'Si sélection de la ligne (Sélectionner une banque ...) vider les champs ....
        If TransformeCStr(cboNouveauSociete.SelectedValue) = Nothing Then Exit Sub


        ' The value is read as text and converted, e.g. "-1" gives -1.0 and selects the sentinel
        ' branch.
        If CDbl(cboNouveauSociete.SelectedValue.ToString) <> -1 Then

            strSql = "SELECT DISTINCT DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_INTITULE, " &
                     "DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, " &
                     "DOMICILIATION_SOCIETE.DOS_CLERIB, Domiciliation_Societe.DOS_NUM_PREM_RLV, " &
                     "DOMICILIATION_SOCIETE.DOS_DEVISE, " &
                     "NO_EMETTEUR.DOS_EMETTEUR " &
                     "from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " &
                     "WHERE DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " &
                     "AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE " &
                     "AND NO_EMETTEUR.APPL_CODE = 'TRVW' " &
                     "AND SOCIETE.SOC_CODE = " & TransformeCStr(cboNouveauSociete.SelectedValue) &
                     " AND DOMICILIATION_SOCIETE.DOS_CODE <> " & intIdAncienCompte.ToString &
                     " AND DOMICILIATION_SOCIETE.DOS_NUM_PREM_RLV IS NOT NULL ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"

            objTableComptes = Nothing
            objTableComptes = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD)

            If Not objTableComptes Is Nothing Then
                cboNouveauCompte.DataSource = Nothing
                cboNouveauCompte.DataSource = objTableComptes
                cboNouveauCompte.DisplayMember = "DOS_INTITULE"
                cboNouveauCompte.ValueMember = "DOS_CODE"
            End If
        Else
            ' Only DOS_CODE and DOS_INTITULE exist here; RemplirChampsNouveauCompte reads no RIB
            ' columns when DOS_CODE is -1, so the missing columns are never accessed.
            objTableComptes = New DataTable
            objTableComptes.Columns.Add("DOS_CODE")
            objTableComptes.Columns.Add("DOS_INTITULE")
            objNewCompteLigne = objTableComptes.NewRow
            objNewCompteLigne("DOS_CODE") = -1
            objNewCompteLigne("DOS_INTITULE") = "Ecriture non affectée"
            objTableComptes.Rows.Add(objNewCompteLigne)
            If Not objTableComptes Is Nothing Then
                cboNouveauCompte.DataSource = Nothing
                cboNouveauCompte.DataSource = objTableComptes
                cboNouveauCompte.DisplayMember = "DOS_INTITULE"
                cboNouveauCompte.ValueMember = "DOS_CODE"
                ' Selecting by value picks the single row while the guard is still off, so the
                ' account handler does not run.
                cboNouveauCompte.SelectedValue = -1
            End If
        End If

        If objTableComptes.Rows.Count = 0 Then
            ViderChampsCompte()
            intIdNouveauCompte = -1
            Me.cboNouveauCompte.Visible = False
            Me.lblAucunCompte.Visible = True
            Me.btnValider.Enabled = False
        Else
            Me.cboNouveauCompte.Visible = True
            Me.lblAucunCompte.Visible = False
            Me.btnValider.Enabled = True
        End If

        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Shows the source account's name, RIB parts and currency. Returns False after an alert when
    ''' no row matches the code, e.g. for an account that no longer exists. With -1 it shows the
    ''' unassigned label and clears the fields.
    ''' </summary>
    Private Function RemplirChampsAncienCompte() As Boolean
        Dim strSql As String
        Dim objTable As DataTable

        If intIdAncienCompte <> -1 Then
            strSql = "SELECT DOS_CODE, DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE " &
                    "FROM DOMICILIATION_SOCIETE " &
                    "WHERE DOS_CODE = " & CStr(intIdAncienCompte) & ";"

            objTable = New DataTable
            objTable = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD)

            ' Handles both a Nothing result and an empty table.
            If objTable Is Nothing OrElse objTable IsNot Nothing AndAlso objTable.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(8104)
                Return False
            End If

            ' Each box is written only when its column is not DBNull, so a null column leaves the
            ' box's current text in place.
            If objTable.Rows(0)("DOS_INTITULE") IsNot DBNull.Value Then txtAncienCompte.Text = CStr(objTable.Rows(0)("DOS_INTITULE"))
            If objTable.Rows(0)("DOS_CB") IsNot DBNull.Value Then Me.txtnumAncienRib1.Text = CStr(objTable.Rows(0)("DOS_CB"))
            If objTable.Rows(0)("DOS_CG") IsNot DBNull.Value Then Me.txtnumAncienRib2.Text = CStr(objTable.Rows(0)("DOS_CG"))
            If objTable.Rows(0)("DOS_COMPTE") IsNot DBNull.Value Then Me.txtnumAncienRib3.Text = CStr(objTable.Rows(0)("DOS_COMPTE"))
            If objTable.Rows(0)("DOS_CLERIB") IsNot DBNull.Value Then Me.txtnumAncienRib4.Text = CStr(objTable.Rows(0)("DOS_CLERIB"))

            If objTable.Rows(0)("DOS_DEVISE") IsNot DBNull.Value Then
                ' A null value and the two-quote string both give "(EUR)". Any other value is
                ' shown as stored, e.g. a currency of USD gives the translated "RIB" followed by "
                ' (USD)".
                If objTable.Rows(0)("DOS_DEVISE").ToString <> "''" Then
                    Me.lblAncienRib.Text = Traduire("RIB") & " (" & objTable.Rows(0)("DOS_DEVISE").ToString & ")"
                Else
                    Me.lblAncienRib.Text = Traduire("RIB") & " (EUR)"
                End If
            Else
                Me.lblAncienRib.Text = Traduire("RIB") & " (EUR)"
            End If

        Else
            txtAncienCompte.Text = "Ecritures non affectés"
            Me.txtnumAncienRib1.Text = ""
            Me.txtnumAncienRib2.Text = ""
            Me.txtnumAncienRib3.Text = ""
            Me.txtnumAncienRib4.Text = ""
            Me.lblAncienRib.Text = ""
        End If

        Return True
    End Function
    ''' <summary>
    ''' Takes the row at the combo's SelectedIndex, which relies on the combo being bound to
    ''' objTableComptes in the same row order. It must not run with SelectedIndex -1. If DOS_CODE
    ''' cannot be converted, it shows an alert and returns with Valider unchanged.
    ''' </summary>
    Private Sub RemplirChampsNouveauCompte()
        Dim objTable As DataRow

        objTable = objTableComptes.Rows(cboNouveauCompte.SelectedIndex)

        Try
            ' In the sentinel table DOS_CODE is a text column holding "-1", which CInt converts to
            ' -1.
            intIdNouveauCompte = CInt(objTable("DOS_CODE"))

        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104)
            Exit Sub
        End Try

        If intIdNouveauCompte = -1 Then
            Me.txtnumNouveauRib1.Text = ""
            Me.txtnumNouveauRib2.Text = ""
            Me.txtnumNouveauRib3.Text = ""
            Me.txtnumNouveauRib4.Text = ""
            Me.lblNouveauRib.Text = ""
        Else
            If objTable("DOS_CB") IsNot DBNull.Value Then Me.txtnumNouveauRib1.Text = CStr(objTable("DOS_CB"))
            If objTable("DOS_CG") IsNot DBNull.Value Then Me.txtnumNouveauRib2.Text = CStr(objTable("DOS_CG"))
            If objTable("DOS_COMPTE") IsNot DBNull.Value Then Me.txtnumNouveauRib3.Text = CStr(objTable("DOS_COMPTE"))
            If objTable("DOS_CLERIB") IsNot DBNull.Value Then Me.txtnumNouveauRib4.Text = CStr(objTable("DOS_CLERIB"))

            If objTable("DOS_DEVISE") IsNot DBNull.Value Then
                If objTable("DOS_DEVISE").ToString <> "''" Then
                    Me.lblNouveauRib.Text = Traduire("RIB") & " (" & objTable("DOS_DEVISE").ToString & ")"
                Else
                    Me.lblNouveauRib.Text = Traduire("RIB") & " (EUR)"
                End If
            Else
                Me.lblNouveauRib.Text = Traduire("RIB") & " (EUR)"
            End If
        End If

        ' Valider is enabled for any readable choice, the unassigned row included.
        Me.btnValider.Enabled = True
    End Sub
    ''' <summary>
    ''' Picks the grid that matches gstrNoeudSelectionne, builds one UPDATE per movable selected row
    ''' and records each source account, then runs all the statements in one transaction. It returns
    ''' False when there is no grid, no movable row, or the transaction returns 0. Closing then
    ''' cancels the close.
    ''' </summary>
    Private Function DeplacerEcriture() As Boolean
        Dim intIndex As Integer
        Dim grvAffichage As DevExpress.XtraGrid.Views.Grid.GridView = Nothing
        Dim aintCellulesSelectionees() As Integer
        Dim objLigneTable As DataRow
        Dim strSql As String
        Dim listStrSql As New List(Of String)
        Dim blnEcritureEdition As Boolean
        Dim intRetour As Integer

        If gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_ECRITURES Then
            grvAffichage = DataGrid1.gvFrame2ReleveEcritures
        ElseIf gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            grvAffichage = DataGrid1.gvFrame2TresoRapprochementEcrPrev
        End If

        If grvAffichage Is Nothing Then Return False

        ' GetSelectedRows returns row handles; GetDataRow maps each handle to its underlying
        ' DataRow.
        aintCellulesSelectionees = grvAffichage.GetSelectedRows

        For Each intIndex In aintCellulesSelectionees

            'On récupère la ligne sélectionnée
            objLigneTable = grvAffichage.GetDataRow(intIndex)

            'Récup l'id de l'écriture
            intIdEcriture = TransformeCInt(objLigneTable("ECR_NUM"))
            ' Only rows whose ECR_PREV is not "0" are moved; the others are skipped silently. For
            ' example, with 5 rows selected and 2 of them at "0", 3 statements are built.
            blnEcritureEdition = TransformeCStr(objLigneTable("ECR_PREV"), False) <> "0"

            If blnEcritureEdition = True Then


                ' The statement also moves comment rows whose ECR_NUM_04 points at the entry, so
                ' they follow it to the new account.
                strSql = "UPDATE ECRITURE SET DOS_CODE=" & intIdNouveauCompte & " WHERE ECR_NUM=" & intIdEcriture & " OR (ECR_COMMENTAIRE = true and ECR_NUM_04 = " & intIdEcriture & ");"
                listStrSql.Add(strSql)
                ' A HashSet keeps each source account once, however many of its rows are moved.
                lstIdAnciensComptes.Add(TransformeCInt(objLigneTable("DOS_CODE")))

            End If

        Next

        If listStrSql.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Traduire("Erreur, aucune écriture à déplacer"), Traduire("Aucune écriture à déplacer"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        'Execute une transaction pour éviter de modifier des lignes de la base si une ligne ne répond pas
        intRetour = BaseDeDonnees.ExecuterTransaction(listStrSql.ToArray, ListeModule.ModuleReleve.BDD)

        ' A 0 result counts as failure. The count shown on success is the number of statements,
        ' which excludes the linked comment rows.
        If intRetour = 0 Then Return False

        DevExpress.XtraEditors.XtraMessageBox.Show(listStrSql.Count & " " & Traduire("écriture(s)") & " " & Traduire("correctement déplacée(s)"), Traduire("Déplacement terminé"), MessageBoxButtons.OK, MessageBoxIcon.Information)

        Return True
    End Function

    ''' <summary>
    ''' Turns Enter into Tab, so the key moves focus to the next control instead of confirming the
    ''' dialog.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' S'il a appuyé sur la touche Entrée ou Retour (soit cr)
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}") ' on simule the Tab
        End If
    End Sub

    ''' <summary>
    ''' Sets the help topic and anchor before delegating to the main form's help handler.
    ''' </summary>
    Private Sub FormReleveDeplacerEcriture_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Aide.AideMajParametres(ListeModule.ModuleReleve.REL_ECRITURES, "#Deplacer")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' The source account is resolved before any company is chosen, because RemplirComboComptes
    ''' excludes intIdAncienCompte from the destinations.
    ''' </summary>
    Private Sub FormReleveDeplacerEcriture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim aobjCompte() As Object
        Dim aintCellulesSelectionees() As Integer
        Dim intIndex As Integer
        Dim objLigneTable As DataRow
        Dim strIdCompteGrid As String
        Dim strCompte As String
        Dim strSociete As String
        Dim strIdSocieteGrid As String

        'Remplir combo 
        RemplirComboSociete()

        'Affiche ribs ....
        If gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_ECRITURES Then
            aobjCompte = Recherche.RechercheRecupererElementRecherche()
            'Récupére l'id du compte sélectionné dans le relevé 
            intIdAncienCompte = CInt(aobjCompte(17))

            'Récupère le nom de la société
            Me.txtAncienSociete.Text = CStr(aobjCompte(0))

            'Remplit le rib + Controle si le compte n'a pas été supprimé.
            RemplirChampsAncienCompte()

        ElseIf gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            'Vérifier qu'on a sélectionné des lignes qui viennent toutes du même compte !
            strIdCompteGrid = "-1"
            ' "-1" is the not-yet-set marker, and the first row's DOS_CODE replaces it. A row with
            ' a different code sets Nothing and stops the loop, e.g. codes 12, 12, 15 end with
            ' Nothing, while 12, 12 end with "12".
            aintCellulesSelectionees = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows
            For Each intIndex In aintCellulesSelectionees
                'On récupère la ligne sélectionnée
                objLigneTable = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetDataRow(intIndex)

                If strIdCompteGrid = "-1" Then
                    strIdCompteGrid = TransformeCStr(objLigneTable("DOS_CODE"))
                End If

                If TransformeCStr(objLigneTable("DOS_CODE")) <> strIdCompteGrid Then
                    'Erreur : plusieurs comptes différents !
                    strIdCompteGrid = Nothing
                    Exit For
                End If
            Next

            ' In the multiple and unassigned cases intIdAncienCompte stays -1, so the RIB fields
            ' are not filled.
            If strIdCompteGrid Is Nothing Then
                txtAncienSociete.Text = "-- " & Traduire("Sociétés multiples") & " --"
                txtAncienCompte.Text = "-- " & Traduire("Comptes multiples") & " --"
            ElseIf strIdCompteGrid = "-1" Then
                txtAncienSociete.Text = "-- " & Traduire("Pas de sociéte rattachée") & " --"
                txtAncienCompte.Text = "-- " & Traduire("Pas de compte rattaché") & " --"
            Else
                ' Two lookups: the account's company code, then that company's name; the account
                ' name is read separately.
                strIdSocieteGrid = CStr(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & strIdCompteGrid))
                strSociete = CStr(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "SOCIETE", "SOC_NOM", "SOC_CODE = " & strIdSocieteGrid))
                txtAncienSociete.Text = strSociete
                strCompte = CStr(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_INTITULE", "DOS_CODE = " & strIdCompteGrid))
                txtAncienCompte.Text = strCompte
                intIdAncienCompte = CInt(strIdCompteGrid)


                'Remplit le rib + Controle si le compte n'a pas été supprimé.
                RemplirChampsAncienCompte()
            End If

        End If

        ' Leaves no company selected and takes no lock until the user picks one.
        blnActiverEventCboSelectChanged = False

        cboNouveauSociete.SelectedIndex = -1

        blnActiverEventCboSelectChanged = True
        GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' Only an OK result leads to the confirmation, which shows the destination account name. Yes
    ''' runs the move. Any other answer, or a failed move, sets Cancel so the dialog stays open.
    ''' After success the search panels are refreshed and balances are recalculated for each source
    ''' account and for the destination.
    ''' </summary>
    Private Sub FormReleveDeplacerEcriture_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim resultat As Windows.Forms.DialogResult

            resultat = Alerte1.AlerteAfficherMessage(6603, Me.cboNouveauCompte.Text)
            ' Repaints the form after the message box closes and before the move runs.
            Me.Refresh()

            Select Case resultat

                Case Windows.Forms.DialogResult.Yes

                    If DeplacerEcriture() = False Then
                        e.Cancel = True
                    Else
                        'Met à jour des panels de gauche et droite
                        Recherche.RechercheMAJPanelRecherche(False)
                        '****************************************************
                        'Gestion des totaux encaissement décaissement
                        '****************************************************
                        Releve.ReleveActiverCalculSoldes(lstIdAnciensComptes)
                        Releve.ReleveActiverCalculSoldes(intIdNouveauCompte)
                    End If

                Case Else

                    e.Cancel = True

            End Select
        End If

    End Sub


    ''' <summary>
    ''' Accepts the sentinel company, or a real company once its lock is obtained. On refusal it
    ''' shows an alert and restores intIdNouvelleSociete with the guard off, clearing the text when
    ''' that previous value is -1.
    ''' </summary>
    Private Sub cboNouveauSociete_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNouveauSociete.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then

            Me.cboNouveauCompte.Enabled = True

            ' OrElse short-circuits, so choosing the sentinel never calls ConnexionVerouiller.
            If CDbl(cboNouveauSociete.SelectedValue.ToString) = -1 OrElse BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, CInt(cboNouveauSociete.SelectedValue), 0, 0, 0, -1) Then
                intIdNouvelleSociete = CInt(cboNouveauSociete.SelectedValue)
                ' The order matters: for a real company, RemplirComboComptes enables Valider for a
                ' non-empty list and ViderChampsCompte then disables it until an account is
                ' chosen. For the sentinel, Valider stays enabled with the unassigned row
                ' selected.
                RemplirComboComptes()
                ViderChampsCompte()
            Else
                Alerte1.AlerteAfficherMessage(8604)
                blnActiverEventCboSelectChanged = False
                cboNouveauSociete.SelectedValue = intIdNouvelleSociete
                If intIdNouvelleSociete = -1 Then
                    cboNouveauSociete.ResetText()
                End If
                blnActiverEventCboSelectChanged = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the destination fields only for selections made by the user.
    ''' </summary>
    Private Sub cboNouveauCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNouveauCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            RemplirChampsNouveauCompte()
        End If
    End Sub
End Class
