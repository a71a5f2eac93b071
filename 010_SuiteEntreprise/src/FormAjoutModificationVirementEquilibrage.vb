''' <summary>
''' Dialog that adds or edits one balancing transfer between two accounts of a group, and on an OK
''' close writes it into the table behind Trésorerie.DataViewVirementsEquilibrage. On load it reads
''' accounts, groups and each account's forecast balance from the database, then binds the group,
''' emitter, destination and operation-type lookups. Any change to a lookup or to the amount
''' refilters the account views, recomputes both accounts' initial and after-balancing balances, and
''' sets the save button through AllowClose. After-balances continue from an existing operation on
''' the same account when the shared table has one. blnLoading keeps the change handlers idle while
''' the data sources are being bound.
''' </summary>
Public Class FormAjoutModificationVirementEquilibrage
    ''' <summary>
    ''' Every account in the chosen groups, plus the -1 placeholder row; it also carries the
    ''' computed balance and allowed-operation columns.
    ''' </summary>
    Private DataTableComptes As New DataTable
    Private DataTableGroupe As New DataTable
    ''' <summary>
    ''' Emitter and destination views each sit on their own copy of DataTableComptes, so filtering
    ''' one never changes the rows of the other.
    ''' </summary>
    Private DataViewComptesEmetteur As New DataView
    Private DataViewComptesDest As New DataView
    Private DataViewGroupe As New DataView
    ''' <summary>
    ''' A Decimal assigned Nothing holds 0, so these balances and decMontantOrigin start at 0 until
    ''' an account or an edited row sets them.
    ''' </summary>
    Private decSoldeApresEquiEmetteur As Decimal = Nothing
    Private decSoldeApresEquiDestinataire As Decimal = Nothing
    ''' <summary>
    ''' Amount of the operation being edited. It stays 0 when adding, which makes the balance
    ''' formulas in UpdateDetails* reduce to a plain add or subtract.
    ''' </summary>
    Private decMontantOrigin As Decimal = Nothing
    Private DataTableTypeOpe As DataTable
    ''' <summary>
    ''' While True, both account EditValueChanged handlers return at once, so binding the data
    ''' sources cannot start balance lookups.
    ''' </summary>
    Private blnLoading As Boolean = False
    ''' <summary>
    ''' Row being modified, or Nothing in add mode; its presence chooses between updating this row
    ''' and adding a new one on close.
    ''' </summary>
    Private drOpeInit As DataRow = Nothing
    Private strLastIdGroupe As String = Nothing
    
    ''' <summary>
    ''' The optional row switches the form into modification mode; it is stored before Load runs,
    ''' and ChargementDetails and FormClosing both read it.
    ''' </summary>
    Sub New(Optional ByVal drOpeInitPP As DataRow = Nothing)
        MyBase.New()
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        drOpeInit = drOpeInitPP
    End Sub
    Private Sub FormAjoutModificationVirementEquilibrage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag must be set before the tables are built and bound, because binding can raise
        ' EditValueChanged on the account lookups.
        Me.blnLoading = True
        'Initialisation du DataTableComptes
        Me.InitialisationDataTableComptes()
        Me.InitialisationDataTable()

        'Mise en place des sources de données
        LookUpEditGroupe.Properties.DataSource = DataViewGroupe
        LookUpEditCompteEmetteur.Properties.DataSource = DataViewComptesEmetteur
        LookUpEditCompteDest.Properties.DataSource = DataViewComptesDest
        Me.LookUpEditTypeOpe.Properties.DataSource = Me.DataTableTypeOpe

        'Chargement des types d'opéartions
        Me.LookUpEditTypeOpe_Enter(Nothing, Nothing)
        Me.LookUpEditTypeOpe.EditValue = Me.DataTableTypeOpe.Rows(0)("TYPE_OPE").ToString
        ' The flag is cleared before ChargementDetails so that its EditValue assignments do run
        ' the change handlers and compute balances.
        Me.blnLoading = False

        ' In modification mode, ChargementDetails sets decMontantOrigin only after the handlers
        ' have already drawn the labels with 0, so the two calls below redraw them with the
        ' original amount.
        Me.ChargementDetails()
        Me.UpdateDetailsCompteDest()
        Me.UpdateDetailsCompteEmetteur()

    End Sub
    Private Sub FormAjoutModificationVirementEquilibrage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only an OK result writes anything; with any other result the shared table and drOpeInit
        ' stay as they were.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Me.drOpeInit Is Nothing Then
                Dim drNewOpe As DataRow = Trésorerie.DataViewVirementsEquilibrage.Table.NewRow
                drNewOpe("DOS_CODE_EMETTEUR") = Me.LookUpEditCompteEmetteur.EditValue
                drNewOpe("NOM_CPT_EMETTEUR") = Me.LookUpEditCompteEmetteur.Text
                drNewOpe("DOS_CODE_DEST") = Me.LookUpEditCompteDest.EditValue
                drNewOpe("NOM_CPT_DEST") = Me.LookUpEditCompteDest.Text
                drNewOpe("TYPE_OPE") = Me.LookUpEditTypeOpe.EditValue
                drNewOpe("MONTANT") = TurboDLL.General.FormaterMontant(Me.TextboxMontantOpe.Text, 2)
                ' SENS_OPE is always written as 0 for balancing transfers, in both add and modify
                ' mode.
                drNewOpe("SENS_OPE") = 0
                ' The balances are read back from the displayed labels, already rounded to 2
                ' decimals, so what is saved matches what the user saw.
                drNewOpe("SOLDE_APRES_EQUI") = TurboDLL.General.FormaterMontant(Me.lblSoldeApresEquiDest_Value.Text, 2)
                drNewOpe("SOLDE_VALEUR_PREV") = TurboDLL.General.FormaterMontant(Me.lblSoldeInitialDest_Value.Text, 2)
                drNewOpe("SOLDE_VALEUR_PREV_EMETTEUR") = TurboDLL.General.FormaterMontant(Me.lblSoldeInitialEmetteur_Value.Text, 2)
                drNewOpe("SOLDE_APRES_EQUI_EMETTEUR") = TurboDLL.General.FormaterMontant(Me.lblSoldeApresEquiEmetteur_Value.Text, 2)
                drNewOpe("ID_GROUPE") = Me.LookUpEditGroupe.EditValue
                ' TYPE_EQUI is taken from the selected group's row, not from the accounts.
                drNewOpe("TYPE_EQUI") = Me.LookUpEditGroupe.GetColumnValue("TYPE_EQUI")
                Trésorerie.DataViewVirementsEquilibrage.Table.Rows.Add(drNewOpe)
            Else
                ' Modification writes the same fields in place on the existing row, so no second
                ' row is added for an edit.
                Me.drOpeInit("DOS_CODE_EMETTEUR") = Me.LookUpEditCompteEmetteur.EditValue
                Me.drOpeInit("NOM_CPT_EMETTEUR") = Me.LookUpEditCompteEmetteur.Text
                Me.drOpeInit("DOS_CODE_DEST") = Me.LookUpEditCompteDest.EditValue
                Me.drOpeInit("NOM_CPT_DEST") = Me.LookUpEditCompteDest.Text
                Me.drOpeInit("TYPE_OPE") = Me.LookUpEditTypeOpe.EditValue
                Me.drOpeInit("MONTANT") = TurboDLL.General.FormaterMontant(Me.TextboxMontantOpe.Text, 2)
                Me.drOpeInit("SENS_OPE") = 0
                Me.drOpeInit("SOLDE_APRES_EQUI") = TurboDLL.General.FormaterMontant(Me.lblSoldeApresEquiDest_Value.Text, 2)
                Me.drOpeInit("SOLDE_VALEUR_PREV") = TurboDLL.General.FormaterMontant(Me.lblSoldeInitialDest_Value.Text, 2)
                Me.drOpeInit("SOLDE_VALEUR_PREV_EMETTEUR") = TurboDLL.General.FormaterMontant(Me.lblSoldeInitialEmetteur_Value.Text, 2)
                Me.drOpeInit("SOLDE_APRES_EQUI_EMETTEUR") = TurboDLL.General.FormaterMontant(Me.lblSoldeApresEquiEmetteur_Value.Text, 2)
                Me.drOpeInit("ID_GROUPE") = Me.LookUpEditGroupe.EditValue
                Me.drOpeInit("TYPE_EQUI") = Me.LookUpEditGroupe.GetColumnValue("TYPE_EQUI")
            End If
            ' Kept so the caller can read the group used last through LastIdGroupe once the dialog
            ' has closed.
            Me.strLastIdGroupe = Me.LookUpEditGroupe.EditValue.ToString
        End If
        
    End Sub
    ''' <summary>
    ''' Rebuilds DataTableTypeOpe from the emitter account's OPE_AUTORISE text. With no emitter
    ''' selected the list stays as it is.
    ''' </summary>
    Private Sub LookUpEditTypeOpe_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditTypeOpe.Enter
        Dim dr As DataRow
        If Me.LookUpEditCompteEmetteur.EditValue Is Nothing Then
            dr = Nothing
        Else
            ' The filter uses the code unquoted as a number. The -1 placeholder matches its own
            ' row, whose OPE_AUTORISE is empty, so it gets "Aucune opération".
            dr = Me.DataTableComptes.Select("DOS_CODE = " & Me.LookUpEditCompteEmetteur.EditValue.ToString)(0)

            'Chargement des types d'opéartions
            If dr("OPE_AUTORISE").ToString = "" Then
                ' An account with no allowed operations gets a single placeholder entry, which
                ' AllowClose rejects, so saving stays disabled.
                Me.DataTableTypeOpe.Rows.Clear()

                Dim newDr As DataRow = Me.DataTableTypeOpe.NewRow
                newDr(0) = "Aucune opération"
                Me.DataTableTypeOpe.Rows.Add(newDr)
            Else
                Me.DataTableTypeOpe.Rows.Clear()
                ' SCT offers the SEPA transfer and GTVW the V.S.O.T. "Virement normal" exists only
                ' in the initial list and is never re-added here.
                If dr("OPE_AUTORISE").ToString.Contains("SCT") = True Then
                    Dim newDr As DataRow = Me.DataTableTypeOpe.NewRow
                    newDr(0) = "Virement SEPA"
                    Me.DataTableTypeOpe.Rows.Add(newDr)
                End If
                If dr("OPE_AUTORISE").ToString.Contains("GTVW") = True Then
                    Dim newDr As DataRow = Me.DataTableTypeOpe.NewRow
                    newDr(0) = "V.S.O.T. (Vir. Trésorerie)"
                    Me.DataTableTypeOpe.Rows.Add(newDr)
                End If

                ' Example: OPE_AUTORISE holding neither "SCT" nor "GTVW" adds no rows, so the
                ' placeholder is added here instead.
                If Me.DataTableTypeOpe.Rows.Count = 0 Then
                    Dim newDr As DataRow = Me.DataTableTypeOpe.NewRow
                    newDr(0) = "Aucune opération"
                    Me.DataTableTypeOpe.Rows.Add(newDr)
                End If
            End If
        End If
    End Sub
    Private Sub LookUpEditGroupe_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditGroupe.EditValueChanged
        ' Nothing is seen while the lookup is being cleared or bound; refiltering then would build
        ' a filter with an empty group ID.
        If Me.LookUpEditGroupe.EditValue Is Nothing Then
            Exit Sub
        End If

        Me.UpdateFiltre()
    End Sub
    ''' <summary>
    ''' Entering the emitter refilters first, so the list hides the current destination, then
    ''' reloads the types for the current emitter.
    ''' </summary>
    Private Sub LookUpEditCompteEmetteur_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditCompteEmetteur.Enter
        Me.UpdateFiltre()

        Me.LookUpEditTypeOpe_Enter(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Refiltering on entry keeps the current emitter out of the destination list.
    ''' </summary>
    Private Sub LookUpEditCompteDest_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditCompteDest.Enter
        Me.UpdateFiltre()
    End Sub
    Private Sub LookUpEditCompteEmetteur_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditCompteEmetteur.EditValueChanged
        Dim drv() As DataRowView

        If Me.blnLoading = True Then
            Exit Sub
        End If

        ' An emptied emitter, or no shared operations view, only clears the emitter labels and
        ' leaves the other side alone.
        If Me.LookUpEditCompteEmetteur.EditValue Is Nothing OrElse Trésorerie.DataViewVirementsEquilibrage Is Nothing Then
            Me.UpdateDetailsCompteEmetteur()
            Exit Sub
        End If

        Me.UpdateFiltre()

        ' Assigning the first visible destination raises that lookup's own EditValueChanged, which
        ' computes its balances; otherwise the handler is called directly so the destination is
        ' recomputed against the new emitter.
        If Me.LookUpEditCompteDest.EditValue Is Nothing AndAlso DataViewComptesDest.Count > 0 Then
            Me.LookUpEditCompteDest.EditValue = Me.DataViewComptesDest(0)("DOS_CODE")
        ElseIf Me.LookUpEditCompteDest.EditValue Is Nothing Then
            Me.lblSoldeApresEquiDest_Value.Text = ""
            Me.lblSoldeInitialDest_Value.Text = ""
        Else
            Me.LookUpEditCompteDest_EditValueChanged(Nothing, Nothing)
        End If

        ' FindRows takes the key values in the view's sort order, name then code, so Text must be
        ' the displayed name and EditValue the code.
        drv = DataViewComptesEmetteur.FindRows(New Object() {Me.LookUpEditCompteEmetteur.Text, Me.LookUpEditCompteEmetteur.EditValue})
        If Not drv Is Nothing AndAlso drv.Length > 0 Then
            Me.decSoldeApresEquiEmetteur = Me.GetSoldeApresEqui(drv(0)("DOS_CODE").ToString, True)
        End If

        Me.UpdateDetailsCompteEmetteur()
        ' The destination is refreshed first and this check runs afterwards, so the warning labels
        ' see both final account values.
        Me.UpdateInfoCompteUtilisé()

        'Mise à jour des opération autorisé sur le nouveau cpte emetteur
        Me.LookUpEditTypeOpe_Enter(Nothing, Nothing)

        ' If the reloaded list still leaves the placeholder selected, this selects the list's
        ' first row, which is a real type whenever the new emitter allows one.
        If Me.LookUpEditTypeOpe.EditValue.ToString = "Aucune opération" Then
            Me.LookUpEditTypeOpe.EditValue = Me.DataTableTypeOpe.Rows(0)(0)
        End If

        Me.btnEnregistrer.Enabled = Me.AllowClose()
    End Sub
    ''' <summary>
    ''' Mirrors the emitter handler: it looks up the destination's starting balance and refreshes
    ''' its labels, but it does not touch the type list or the other lookup.
    ''' </summary>
    Private Sub LookUpEditCompteDest_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditCompteDest.EditValueChanged
        Dim drv() As DataRowView

        If Me.blnLoading = True Then
            Exit Sub
        End If

        If Me.LookUpEditCompteDest.EditValue Is Nothing OrElse Trésorerie.DataViewVirementsEquilibrage Is Nothing Then
            Me.UpdateDetailsCompteDest()
            Exit Sub
        End If

        drv = DataViewComptesDest.FindRows(New Object() {Me.LookUpEditCompteDest.Text, Me.LookUpEditCompteDest.EditValue})
        If Not drv Is Nothing AndAlso drv.Length > 0 Then
            Me.decSoldeApresEquiDestinataire = Me.GetSoldeApresEqui(drv(0)("DOS_CODE").ToString, False)
        End If

        Me.UpdateDetailsCompteDest()
        Me.UpdateInfoCompteUtilisé()

        Me.btnEnregistrer.Enabled = Me.AllowClose()
    End Sub
    ''' <summary>
    ''' Each keystroke in the amount redraws both after-balances, because both formulas depend on
    ''' the typed amount.
    ''' </summary>
    Private Sub TextboxMontantOpe_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextboxMontantOpe.EditValueChanged
        Me.UpdateDetailsCompteDest()
        Me.UpdateDetailsCompteEmetteur()
        Me.btnEnregistrer.Enabled = Me.AllowClose()
    End Sub
    Private Sub LookUpEditTypeOpe_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditTypeOpe.EditValueChanged
        Me.btnEnregistrer.Enabled = Me.AllowClose()
    End Sub
    ''' <summary>
    ''' Add mode selects the first row of each view as it is filtered and sorted at that moment; the
    ''' group is set first so that its change handler filters the account views before they are
    ''' read.
    ''' </summary>
    Private Sub ChargementDetails()
        If Me.drOpeInit Is Nothing Then
            'Ajout
            If Me.DataViewGroupe.Count > 0 Then
                Me.LookUpEditGroupe.EditValue = Me.DataViewGroupe(0)("ID")
            End If

            If Me.DataViewComptesEmetteur.Count > 0 Then
                Me.LookUpEditCompteEmetteur.EditValue = Me.DataViewComptesEmetteur(0)("DOS_CODE")
            End If

            If Me.DataViewComptesDest.Count > 0 Then
                Me.LookUpEditCompteDest.EditValue = Me.DataViewComptesDest(0)("DOS_CODE")
            End If

        Else
            'Modif
            Me.Text = "Modification d'un virement d'équilibrage"

            ' A missing or non-numeric group ID on the edited row falls back to 0.
            Me.LookUpEditGroupe.EditValue = TurboDLL.General.TransformeCInt(Me.drOpeInit("ID_GROUPE"), 0)
            Me.LookUpEditCompteEmetteur.EditValue = CInt(Me.drOpeInit("DOS_CODE_EMETTEUR"))
            ' Both accounts are locked in modification mode, so only the group, amount and type
            ' can change.
            Me.LookUpEditCompteEmetteur.Enabled = False
            Me.LookUpEditCompteDest.EditValue = CInt(Me.drOpeInit("DOS_CODE_DEST"))
            Me.LookUpEditCompteDest.Enabled = False
            Me.TextboxMontantOpe.Text = CStr(Me.drOpeInit("MONTANT"))
            Me.LookUpEditTypeOpe.EditValue = Me.drOpeInit("TYPE_OPE")
            ' Set last, after the handlers have run; the Load method then redraws the labels using
            ' this value.
            Me.decMontantOrigin = TurboDLL.General.TransformeCDec(Me.drOpeInit("MONTANT"), 0)
        End If
    End Sub
    Private Sub InitialisationDataTableComptes()
        Dim drNew As DataRow

        'Récupération des données sur les comptes
        Me.DataTableComptes = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE ID_GROUPE IS NOT NULL AND ID_GROUPE > -1 ORDER BY DOS_INTITULE ASC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        Me.DataTableComptes.Columns.Add("SOLDE_APRES_EQUI", System.Type.GetType("System.Decimal"))
        Me.DataTableComptes.Columns.Add("SOLDE_VALEUR_PREV", System.Type.GetType("System.Decimal"))
        Me.DataTableComptes.Columns.Add("OPE_AUTORISE")

        'Récupération des données sur les groupes
        Me.DataTableGroupe = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE ORDER BY GROUP_NAME", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        Me.DataViewGroupe = New DataView(Me.DataTableGroupe)

        If Not Me.DataTableComptes Is Nothing Then
            Dim drCompte As DataRow = Nothing
            Dim strSolde As Object
            Dim strConditionSoldeDateComptable As String

            For Each drCompte In Me.DataTableComptes.Rows
                ' Looks for the forecast balance dated tomorrow: the Access form DateAdd is
                ' replaced on SQL bases by the DATEADD/DATEDIFF form, which gives tomorrow at
                ' midnight.
                strConditionSoldeDateComptable = "DateAdd('d',1,DATE())"
                If TurboDLL.SQLHelper.IsBaseSQL(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD()) = True Then
                    strConditionSoldeDateComptable = "DATEADD(day, DATEDIFF(day, 0, CURRENT_TIMESTAMP) + 1, 0)"
                End If

                strSolde = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & drCompte("DOS_CODE").ToString & " AND DATE_COMPTABLE = " & strConditionSoldeDateComptable, "", Nothing)

                ' With no row for tomorrow, the forecast balance from the most recent
                ' DATE_COMPTABLE is used instead; with no row at all, the balance becomes 0.
                If strSolde Is Nothing Then
                    strSolde = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & drCompte("DOS_CODE").ToString, "DATE_COMPTABLE DESC", Nothing)
                End If

                drCompte("SOLDE_VALEUR_PREV") = TurboDLL.General.TransformeCDec(IIf(strSolde Is Nothing, 0, strSolde).ToString, 0)
                ' Before any operation, the after-balancing balance equals the forecast balance;
                ' GetSoldeApresEqui falls back to this value.
                drCompte("SOLDE_APRES_EQUI") = TurboDLL.General.TransformeCDec(drCompte("SOLDE_VALEUR_PREV").ToString, 0)

                drCompte("OPE_AUTORISE") = General.RecupererOperationAutoriseeFormatee(CStr(drCompte("DOS_CODE")))

            Next

            'Ajout d'une ligne pour la saisie vide, permettant de clear la saisie
            drNew = DataTableComptes.NewRow
            ' The placeholder passes both halves of the UpdateFiltre filters through its -1
            ' ID_GROUPE and DOS_CODE, so it stays in every filtered list to let the user clear the
            ' choice.
            drNew("DOS_CODE") = -1
            drNew("ID_GROUPE") = -1
            DataTableComptes.Rows.InsertAt(drNew, 0)

            ' The copies are made after balances and OPE_AUTORISE are filled, so both views carry
            ' them; sorting by name then code is what the FindRows calls search on.
            Me.DataViewComptesEmetteur = New DataView(Me.DataTableComptes.Copy, "", "DOS_INTITULE ASC, DOS_CODE ASC", DataViewRowState.CurrentRows)
            Me.DataViewComptesDest = New DataView(Me.DataTableComptes.Copy, "", "DOS_INTITULE ASC, DOS_CODE ASC", DataViewRowState.CurrentRows)
        End If
    End Sub
    ''' <summary>
    ''' Single-column table of operation types, seeded with the three types used before any emitter
    ''' is chosen.
    ''' </summary>
    Private Sub InitialisationDataTable()
        Me.DataTableTypeOpe = New DataTable
        Me.DataTableTypeOpe.Columns.Add("TYPE_OPE")

        Dim newDr As DataRow = Me.DataTableTypeOpe.NewRow
        newDr(0) = "Virement SEPA"
        Me.DataTableTypeOpe.Rows.Add(newDr)

        newDr = Me.DataTableTypeOpe.NewRow
        newDr(0) = "V.S.O.T. (Vir. Trésorerie)"
        Me.DataTableTypeOpe.Rows.Add(newDr)

        newDr = Me.DataTableTypeOpe.NewRow
        newDr(0) = "Virement normal"
        Me.DataTableTypeOpe.Rows.Add(newDr)
    End Sub
    ''' <summary>
    ''' Shows a label beside each account when that code already appears, in either role, in the
    ''' shared operations table.
    ''' </summary>
    Private Sub UpdateInfoCompteUtilisé()
        'Vérification si le compte emetteur a été déjà utilisé pour une autre opération, si oui affichage de l'info
        Dim drCpt() As DataRow
        Me.lblInfoCompteEmetteur.Visible = False
        drCpt = General.SelectionTable(Trésorerie.DataViewVirementsEquilibrage.Table, "DOS_CODE_EMETTEUR = " & Me.LookUpEditCompteEmetteur.EditValue.ToString, "")
        If Not drCpt Is Nothing AndAlso drCpt.Length > 0 Then
            ' The label stays hidden when the edited row itself holds this code in the same role,
            ' so an edit does not warn about its own operation.
            Me.lblInfoCompteEmetteur.Visible = Not (Not drOpeInit Is Nothing AndAlso drOpeInit("DOS_CODE_EMETTEUR").ToString = Me.LookUpEditCompteEmetteur.EditValue.ToString)
        End If
        drCpt = General.SelectionTable(Trésorerie.DataViewVirementsEquilibrage.Table, "DOS_CODE_DEST = " & Me.LookUpEditCompteEmetteur.EditValue.ToString, "")
        ' The destination-role check only runs if the emitter-role check did not already show the
        ' label.
        If Me.lblInfoCompteEmetteur.Visible = False AndAlso Not drCpt Is Nothing AndAlso drCpt.Length > 0 Then
            Me.lblInfoCompteEmetteur.Visible = Not (Not drOpeInit Is Nothing AndAlso drOpeInit("DOS_CODE_DEST").ToString = Me.LookUpEditCompteEmetteur.EditValue.ToString)
        End If

        'Vérification si le compte destinataire a été déjà utilisé pour une autre opération, si oui affichage de l'info
        Me.lblInfoCompteDestinataire.Visible = False
        drCpt = General.SelectionTable(Trésorerie.DataViewVirementsEquilibrage.Table, "DOS_CODE_EMETTEUR = " & Me.LookUpEditCompteDest.EditValue.ToString, "")
        If Not drCpt Is Nothing AndAlso drCpt.Length > 0 Then
            Me.lblInfoCompteDestinataire.Visible = Not (Not drOpeInit Is Nothing AndAlso drOpeInit("DOS_CODE_EMETTEUR").ToString = Me.LookUpEditCompteDest.EditValue.ToString)
        End If
        drCpt = General.SelectionTable(Trésorerie.DataViewVirementsEquilibrage.Table, "DOS_CODE_DEST = " & Me.LookUpEditCompteDest.EditValue.ToString, "")
        If Me.lblInfoCompteDestinataire.Visible = False AndAlso Not drCpt Is Nothing AndAlso drCpt.Length > 0 Then
            Me.lblInfoCompteDestinataire.Visible = Not (Not drOpeInit Is Nothing AndAlso drOpeInit("DOS_CODE_DEST").ToString = Me.LookUpEditCompteDest.EditValue.ToString)
        End If
    End Sub
    ''' <summary>
    ''' After-balance = starting balance + original amount - typed amount. Example add: 1000 + 0 -
    ''' 200 = 800. Example edit of a 200 transfer, starting 800, now 250: 800 + 200 - 250 = 750.
    ''' </summary>
    Public Sub UpdateDetailsCompteEmetteur()
        If Not Me.LookUpEditCompteEmetteur.EditValue Is Nothing Then
            Try
                Me.lblSoldeApresEquiEmetteur_Value.Text = TurboDLL.General.FormaterMontant(CStr(Me.decSoldeApresEquiEmetteur + Me.decMontantOrigin - TurboDLL.General.TransformeCDec(Me.TextboxMontantOpe.Text, 0)), 2)
                Me.lblSoldeInitialEmetteur_Value.Text = TurboDLL.General.FormaterMontant(Me.LookUpEditCompteEmetteur.GetColumnValue("SOLDE_VALEUR_PREV").ToString, 2)
            Catch ex As Exception
                Me.lblSoldeApresEquiEmetteur_Value.Text = ""
                Me.lblSoldeInitialEmetteur_Value.Text = ""
            End Try
        Else
            Me.lblSoldeApresEquiEmetteur_Value.Text = ""
            Me.lblSoldeInitialEmetteur_Value.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' After-balance = starting balance - (original amount - typed amount). Example add: 500 - (0 -
    ''' 200) = 700. Example edit from 200 to 250 with starting 700: 700 - (200 - 250) = 750.
    ''' </summary>
    Public Sub UpdateDetailsCompteDest()
        If Not Me.LookUpEditCompteDest.EditValue Is Nothing Then
            Try
                Me.lblSoldeApresEquiDest_Value.Text = TurboDLL.General.FormaterMontant(CStr(Me.decSoldeApresEquiDestinataire - (Me.decMontantOrigin - TurboDLL.General.TransformeCDec(Me.TextboxMontantOpe.Text, 0))), 2)
                Me.lblSoldeInitialDest_Value.Text = TurboDLL.General.FormaterMontant(Me.LookUpEditCompteDest.GetColumnValue("SOLDE_VALEUR_PREV").ToString, 2)
            Catch ex As Exception
                Me.lblSoldeApresEquiDest_Value.Text = ""
                Me.lblSoldeInitialDest_Value.Text = ""
            End Try
        Else
            Me.lblSoldeApresEquiDest_Value.Text = ""
            Me.lblSoldeInitialDest_Value.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Scans the shared operations view in its current order and stops at the first row that names
    ''' the account, so each new transfer continues from that row's after-balance. On one row the
    ''' destination role is checked before the emitter role.
    ''' </summary>
    Private Function GetSoldeApresEqui(ByVal strDosCode As String, ByVal blnEmetteur As Boolean) As Decimal
        'Récupération  de la dernière ligne d'opération appartenant à ce compte pour récupéré le solde après equi
        'Dans le cas où le compte n'a pas d'opération, laisser le solde après equi égale au solde prev
        Dim blnTrouve As Boolean = False
        Dim decReturn As Decimal = Nothing
        Dim drvVir As DataRowView
        For Each drvVir In Trésorerie.DataViewVirementsEquilibrage
            If drvVir("DOS_CODE_DEST").ToString = strDosCode Then
                decReturn = TurboDLL.General.TransformeCDec(drvVir("SOLDE_APRES_EQUI"), 0)
                blnTrouve = True
                Exit For
            ElseIf drvVir("DOS_CODE_EMETTEUR").ToString = strDosCode Then
                decReturn = TurboDLL.General.TransformeCDec(drvVir("SOLDE_APRES_EQUI_EMETTEUR"), 0)
                blnTrouve = True
                Exit For
            End If
        Next
        ' With no existing operation, the value comes from the row selected in the matching
        ' lookup, which holds the forecast balance copied at load.
        If blnTrouve = False Then
            If blnEmetteur = True Then
                decReturn = TurboDLL.General.TransformeCDec(Me.LookUpEditCompteEmetteur.GetColumnValue("SOLDE_APRES_EQUI"), 0)
            Else
                decReturn = TurboDLL.General.TransformeCDec(Me.LookUpEditCompteDest.GetColumnValue("SOLDE_APRES_EQUI"), 0)
            End If
        End If
        Return decReturn
    End Function
    ''' <summary>
    ''' Limits both account views to the chosen group plus the placeholder, and keeps the account
    ''' chosen on one side out of the other. Example: group 3, destination 42 gives the emitter
    ''' filter "(ID_GROUPE = -1 OR ID_GROUPE = 3) AND (DOS_CODE = -1 OR DOS_CODE &lt;&gt; 42)".
    ''' </summary>
    Private Sub UpdateFiltre()
        If Me.LookUpEditGroupe.EditValue Is Nothing Then
            Exit Sub
        End If

        Me.DataViewComptesEmetteur.RowFilter = "(ID_GROUPE = -1 OR ID_GROUPE = " & Me.LookUpEditGroupe.EditValue.ToString & ")"
        If Not Me.LookUpEditCompteDest.EditValue Is Nothing Then
            Me.DataViewComptesEmetteur.RowFilter &= " AND (DOS_CODE = -1 OR DOS_CODE <> " & Me.LookUpEditCompteDest.EditValue.ToString & ")"
        End If
        Me.DataViewComptesDest.RowFilter = "(ID_GROUPE = -1 OR ID_GROUPE = " & Me.LookUpEditGroupe.EditValue.ToString & ")"
        If Not Me.LookUpEditCompteEmetteur.EditValue Is Nothing Then
            Me.DataViewComptesDest.RowFilter &= " AND (DOS_CODE = -1 OR DOS_CODE <> " & Me.LookUpEditCompteEmetteur.EditValue.ToString & ")"
        End If
    End Sub
    ''' <summary>
    ''' True only when the amount is above 0, both accounts are set and not the -1 placeholder, and
    ''' a real operation type is chosen. Each failed check returns False straight away.
    ''' </summary>
    Private Function AllowClose() As Boolean

        AllowClose = True

        ' An empty or unparsable amount becomes 0 and so also fails this check.
        If TurboDLL.General.TransformeCDec(Me.TextboxMontantOpe.Text, 0) <= 0 Then
            AllowClose = False
            Exit Function
        End If

        If Me.LookUpEditCompteEmetteur.EditValue Is Nothing OrElse CDbl(Me.LookUpEditCompteEmetteur.EditValue.ToString) = -1 Then
            AllowClose = False
            Exit Function
        End If

        If Me.LookUpEditCompteDest.EditValue Is Nothing OrElse CDbl(Me.LookUpEditCompteDest.EditValue.ToString) = -1 Then
            AllowClose = False
            Exit Function
        End If

        If Me.LookUpEditTypeOpe.EditValue Is Nothing OrElse Me.LookUpEditTypeOpe.EditValue.ToString = "Aucune opération" Then
            AllowClose = False
            Exit Function
        End If


    End Function
    ''' <summary>
    ''' Group ID of the operation saved on the last OK close. It stays Nothing if the dialog closed
    ''' without OK and no caller has set it.
    ''' </summary>
    Public Property LastIdGroupe() As String
        Get
            Return strLastIdGroupe
        End Get
        Set(ByVal value As String)
            strLastIdGroupe = value
        End Set
    End Property
End Class
