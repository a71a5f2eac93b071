' Lets the user pick one account to mark as remunerated, then writes that choice to VIR_EQUI when
' the dialog closes with OK. On load, a sync call runs first. RemplirGrille then fills the lookup
' with the qualifying accounts and preselects the first one. Each change of selection refreshes
' the bank, formatted BBAN/IBAN and latest balance labels. Closing with OK checks that an account
' is chosen, then runs the UPDATE. If no account qualifies, the dialog cancels and closes itself
' during load.
Imports TurboDLL
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Mask

Public Class FormChoixCompte
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Variable"
    ''' <summary>
    ''' VIR_EQUI rows plus an added DOS_BBAN_IBAN column; it is both the lookup's data source and
    ''' where the bank and IBAN labels are read from.
    ''' </summary>
    Private DataTableCompte As DataTable
#End Region

    Public Sub New()
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        'Chargement des logos
        Me.Icon = IconeSuiteEntreprise
        Me.Logo.Image = LogoSuiteEntreprise
        LogoGroupeBP.Image = LogoBandeau
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        ' The fixed 132x50 size with StretchImage makes the logo fill that box whatever the
        ' image's own size.
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50) : Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage : Me.imgLogoTurbo.Image = LogoTurbo
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

#Region "EventHandler"
    Private Sub FormParametrageCashPooling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Mise à jour de la table DOMICILIATION_SOCIETE
        Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        ' Called after the sync call, so the list is read once that update has run.
        RemplirGrille()
    End Sub

    Private Sub LookUpEditComptePivot_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEditComptePivot.EditValueChanged
        Dim objTmp As Object
        If LookUpEditComptePivot.EditValue IsNot Nothing Then
            ' Takes SOLDE_VALEUR_PREV from the account's TRESO_GENERALE row with the latest
            ' DATE_COMPTABLE on or before today; the DOS_CODE value is placed directly into the
            ' SQL text.
            objTmp = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & Me.LookUpEditComptePivot.EditValue.ToString & " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(Now, False) & " AND DOS_CODE = " & Me.LookUpEditComptePivot.EditValue.ToString & ")")

            If objTmp IsNot Nothing Then
                Me.lblSoldeDernierReleve_Value.Text = TurboDLL.General.FormaterMontant(objTmp.ToString, 2) & " EUR"
            Else
                Me.lblSoldeDernierReleve_Value.Text = ""
            End If

            ' Finds the data source row whose DOS_CODE equals the selected value, then reads the
            ' column from that row index.
            Me.lblBanque_Value.Text = Me.LookUpEditComptePivot.Properties.GetDataSourceValue("DOS_BANQUE", Me.LookUpEditComptePivot.Properties.GetDataSourceRowIndex("DOS_CODE", Me.LookUpEditComptePivot.EditValue)).ToString
            Me.lblBBAN_IBAN_Value.Text = Me.LookUpEditComptePivot.Properties.GetDataSourceValue("DOS_BBAN_IBAN", Me.LookUpEditComptePivot.Properties.GetDataSourceRowIndex("DOS_CODE", Me.LookUpEditComptePivot.EditValue)).ToString

        Else
            Me.lblBanque_Value.Text = ""
            Me.lblBBAN_IBAN_Value.Text = ""
            Me.lblSoldeDernierReleve_Value.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Only an OK result is checked; any other result closes without writing.
    ''' </summary>
    Private Sub FormClosing_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Me.LookUpEditComptePivot.EditValue Is Nothing Then
                '8961       Aucun compte pivot n'a été sélectionné. L'opération est annulée.
                Alerte1.AlerteAfficherMessage(8961, "")
                ' Cancelling the close keeps the dialog open so the user can still choose.
                e.Cancel = True
            Else
                MettreAJourBDD()
            End If
        End If
    End Sub

    Private Sub MettreAJourBDD()
        Dim requete As String
        ' Once set, this account no longer matches the DOS_REMUNERE = False filter in
        ' RemplirGrille.
        requete = "UPDATE VIR_EQUI SET DOS_REMUNERE = True WHERE DOS_CODE = " & Me.LookUpEditComptePivot.EditValue.ToString
        BaseDeDonnees.ExecuterRequete(requete, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, , True)
    End Sub

#End Region
#Region "Methodes"

    Private Sub RemplirGrille()
        Dim requete As String = Nothing
        Dim DOS_CODE_A_AFFICHER As Integer = -1
        Dim dr As DataRow

        ' In the else branch, " 1 = 1" keeps the clause valid, so the query becomes "SELECT * FROM
        ' VIR_EQUI WHERE 1 = 1 AND DOS_PIVOT_ESCLAVE = 'E' ...".
        requete = " WHERE"
        'Si on est en pivot JALLEVIO, on filtre sur les comptes de la JALLEVIO
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Pivot_BP = True Then
            requete = requete & " DOS_CODE IN (" & General.RecupererListDosCodeCompteBP() & ")"
        Else
            requete = requete & " 1 = 1"
        End If

        Me.DataTableCompte = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI" & requete & " AND DOS_PIVOT_ESCLAVE = 'E' AND DOS_A_EQUILIBRER = True AND DOS_REMUNERE = False", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD)

        ' With no rows, the dialog ends as Cancel from within Load, so FormClosing writes nothing.
        If Me.DataTableCompte.Rows.Count = 0 Then
            '8967       Aucun compte n'est paramétré comme compte à rémunérer. L'opération est annulée.
            Alerte1.AlerteAfficherMessage(8967, "")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Else
            If Not Me.DataTableCompte Is Nothing Then
                Me.DataTableCompte.Columns.Add("DOS_BBAN_IBAN")
                'Modification du format des BBAN_IBAN afin de gagner de la place.
                For Each dr In Me.DataTableCompte.Rows
                    ' -1 marks "not yet set", so only the first row's DOS_CODE is kept for
                    ' preselection.
                    If DOS_CODE_A_AFFICHER = -1 Then
                        DOS_CODE_A_AFFICHER = dr.Item("DOS_CODE").ToString
                    End If
                    ' Uses the IBAN when it is present; otherwise it formats the RIB with the
                    ' row's country code.
                    If dr.Item("DOS_IBAN").ToString <> "" Then
                        dr.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(dr.Item("DOS_IBAN").ToString)
                    Else
                        dr.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(dr.Item("DOS_RIB"), 2, dr.Item("DOS_CODEPAYS"))
                    End If
                Next

                Me.LookUpEditComptePivot.Properties.DataSource = DataTableCompte
                ' Setting EditValue raises EditValueChanged, which fills the labels for the
                ' preselected account.
                Me.LookUpEditComptePivot.EditValue = DOS_CODE_A_AFFICHER
            End If
        End If
    End Sub

#End Region

    Private Sub Help(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' The node is set before the main form's help handler is called, so that handler sees this
        ' dialog's topic.
        General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        AideMajParametres("-1", "#PlacerExcedent", General.gstrNoeudSelectionne)
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
End Class
