' Lets the user review the accounts stored in VIR_EQUI, edit their balancing settings in a grid,
' and set the transfer types and changeover hour kept in PARAM_DIVERS. On load, a Trésorerie check
' runs first, then the grid and the option controls are filled. Grid edits are written into the
' rows of DataTableComptes, which acts as the shared state between loading and closing. Nothing is
' written to the database until the form closes with DialogResult.OK. At that point every row is
' sent back in one transaction, and then the options are saved.
Option Strict On
Option Explicit On
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.AccesModules

Public Class FormParametrageVirementEquilibrage
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Filled by RemplirGrille and bound to the grid, so user edits land directly in its rows.
    ''' MettreAJourBDD reads those rows back and the closing guard checks how many there are.
    ''' </summary>
    Private DataTableComptes As DataTable

    Public Sub New()

        '   Cette procédure est nécessaire pour le Concepteur Windows Forms.
        '  Il peut être modifié à l'aide du Concepteur Windows Form.  
        '  Ne la modifiez pas à l'aide de l'éditeur de code.
        InitializeComponent()
        'Initialisation de l'icone
        Me.Icon = General.IconeSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        'Traduire cet écran
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub
    Private Sub FormParametrageVirementEquilibrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before RemplirGrille so the VIR_EQUI query reads the table only after this check.
        Call Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        RemplirGrille()
        RemplirOptions()
        btnValider.AllowFocus = False
        GridViewComptes.AllowMultiEdit = True
        ' A handle of -1 leaves no row focused when the form opens.
        GridViewComptes.FocusedRowHandle = -1
    End Sub
    Private Sub FormParametrageVirementEquilibrage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An empty but loaded table blocks closing whatever DialogResult is set, so the form stays
        ' open until at least one account exists.
        If DataTableComptes IsNot Nothing AndAlso DataTableComptes.Rows.Count = 0 Then
            If DataTableComptes.Rows.Count = 0 Then
                'Vous n'avez aucun compte paramétrer. Vous devez en définir un pour continuer. | Information | Ok 
                Alerte1.AlerteAfficherMessage(8961, "", "", "")
            End If
            e.Cancel = True
        Else
            ' Only an OK result persists anything; the accounts are written before the options.
            If Me.DialogResult = Windows.Forms.DialogResult.OK Then
                MettreAJourBDD()
                SaveOptions()
            End If
        End If
    End Sub
    Private Sub GridViewComptes_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles _
        GridViewComptes.CellValueChanged
        ' Pushes the edited cell into its DataRow straight away, so DataTableComptes already holds
        ' the edit when MettreAJourBDD runs.
        GridViewComptes.UpdateCurrentRow()
    End Sub
    Private Sub GridViewComptes_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewComptes.RowStyle
        Dim reste As Integer = 0
        ' Striping follows the visible index rather than the row handle, so it stays regular after
        ' sorting or grouping. For example, visible index 3 leaves remainder 1 and the row is
        ' painted Lavender.
        Math.DivRem(GridViewComptes.GetVisibleIndex(e.RowHandle), 2, reste)
        If reste = 0 Then
            e.Appearance.BackColor = Color.Transparent
        Else
            e.Appearance.BackColor = Color.Lavender
        End If
    End Sub
    Private Sub TextEditAvant_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEditAvant.TextChanged
        Dim timeParsed As System.DateTime
        ' Text that does not parse as a time changes nothing, including the warning icon.
        If Not System.DateTime.TryParse(TextEditAvant.Text, timeParsed) Then
            Return
        End If
        If timeParsed.Hour < 0 Then
            TextEditAvant.Text = "00:00"
        ElseIf timeParsed.Hour > 23 Then
            TextEditAvant.Text = "23:59"
        End If

        ' The warning shows for hours outside 9 to 17 inclusive: "18:30" gives hour 18 and shows
        ' it, while "17:45" gives hour 17 and hides it.
        PictureEditWarning.Visible = Not (timeParsed.Hour >= 9 AndAlso timeParsed.Hour <= 17)

    End Sub
    Private Sub MettreAJourBDD()
        Dim DOS_CODEs As New Generic.List(Of String)
        Dim SQlListUpdate As String() = {}
        Dim SQL_Update As String = ""
        ' Builds one UPDATE per row, keyed on DOS_CODE. When EQUI_INTRA_SOC is set,
        ' DOS_A_EQUILIBRER is also forced to False; otherwise that column keeps its stored value.
        For Each dtrowPc As DataRow In DataTableComptes.Rows
            'Mise à jour
            If CBool(dtrowPc.Item("EQUI_INTRA_SOC")) Then
                'Si le compte est à équilibrer
                SQL_Update = "UPDATE VIR_EQUI " & _
                        "SET DOS_PIED_COMPTE = " & BaseDeDonnees.FormaterMontantSQL(dtrowPc.Item("DOS_PIED_COMPTE").ToString) & ", " & _
                        "DOS_A_EQUILIBRER  = False, " & _
                            "EQUI_INTRA_SOC = True  " & _
                         "WHERE DOS_CODE = " & dtrowPc.Item("DOS_CODE").ToString
            Else
                'Si le compte n'est pas à équilibrer
                SQL_Update = "UPDATE VIR_EQUI " & _
                         "SET DOS_PIED_COMPTE = " & BaseDeDonnees.FormaterMontantSQL(dtrowPc.Item("DOS_PIED_COMPTE").ToString) & ", " & _
                            "EQUI_INTRA_SOC = False  " & _
                        "WHERE DOS_CODE = " & dtrowPc.Item("DOS_CODE").ToString
            End If

            ' Grows the array by one slot before storing the statement in the last position, so
            ' two rows give an array of length 2.
            ReDim Preserve SQlListUpdate(SQlListUpdate.Length)
            SQlListUpdate(SQlListUpdate.Length - 1) = SQL_Update
            DOS_CODEs.Add(dtrowPc.Item("DOS_CODE").ToString)
        Next
        ' All statements go to the database in a single transaction call.
        BaseDeDonnees.ExecuterTransaction(SQlListUpdate, ListeModule.ModuleReleve.BDD)
    End Sub
    Private Sub RemplirGrille()
        DataTableComptes = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI", ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        If DataTableComptes IsNot Nothing Then
            ' Display-only column computed here; MettreAJourBDD never reads it, so it is not
            ' written back.
            DataTableComptes.Columns.Add("DOS_BBAN_IBAN")
            For Each dtrow As DataRow In DataTableComptes.Rows
                'IBAN/BBAN
                If dtrow.Item("DOS_IBAN").ToString <> "" Then
                    dtrow.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(dtrow.Item("DOS_IBAN").ToString, 0, "")
                Else
                    dtrow.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(CStr(dtrow.Item("DOS_RIB")), 2, CStr(dtrow.Item("DOS_CODEPAYS")))
                End If
            Next
        End If
        GridControlComptes.DataSource = DataTableComptes
        GridViewComptes.ExpandAllGroups()
        If DataTableComptes IsNot Nothing Then
            ' Uses the singular for zero or one row ("0 compte", "1 compte") and the plural from
            ' two upwards ("3 comptes").
            lblNBBenef.Text = CStr(DataTableComptes.Rows.Count) & CStr(IIf(DataTableComptes.Rows.Count <= 1, " compte", " comptes"))
        End If
    End Sub
    Private Sub RemplirOptions()
        Dim Parametre As New TurboDLL.General.Chaine(ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        If Parametre.IsClePresente("EQUI_TYPE_AVANT") Then
            Dim type As String = Parametre.GetValeur("EQUI_TYPE_AVANT")
            ' Any stored value outside the three known labels falls back to the default. That
            ' default is "Virement SEPA" here and "V.S.O.T. (Vir. Trésorerie)" for the after-hour
            ' setting.
            If type <> "Virement SEPA" AndAlso type <> "V.S.O.T. (Vir. Trésorerie)" AndAlso type <> "Virement normal" Then
                type = "Virement SEPA"
            End If
            ComboBoxEditAvant.SelectedItem = type
        Else
            ComboBoxEditAvant.SelectedItem = "Virement SEPA"
        End If

        If Parametre.IsClePresente("EQUI_TYPE_APRES") Then
            Dim type As String = Parametre.GetValeur("EQUI_TYPE_APRES")
            If type <> "Virement SEPA" AndAlso type <> "V.S.O.T. (Vir. Trésorerie)" AndAlso type <> "Virement normal" Then
                type = "V.S.O.T. (Vir. Trésorerie)"
            End If
            ComboBoxEditApres.SelectedItem = type
        Else
            ComboBoxEditApres.SelectedItem = "V.S.O.T. (Vir. Trésorerie)"
        End If

        If Parametre.IsClePresente("EQUI_HEURE_CHGT") Then
            ' Setting the text raises TextChanged, so the warning icon already reflects the loaded
            ' hour.
            TextEditAvant.Text = Parametre.GetValeur("EQUI_HEURE_CHGT")
        Else
            TextEditAvant.Text = "11:00"
        End If

    End Sub
    ''' <summary>
    ''' Each key is removed when present and then added again with the current control value, so the
    ''' stored entries always mirror what the form shows.
    ''' </summary>
    Private Sub SaveOptions()
        Dim Parametre As New TurboDLL.General.Chaine(ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        If Parametre.IsClePresente("EQUI_TYPE_AVANT") Then
            Parametre.Remove("EQUI_TYPE_AVANT")
        End If
        Parametre.Add("EQUI_TYPE_AVANT", ComboBoxEditAvant.SelectedItem.ToString)
        If Parametre.IsClePresente("EQUI_TYPE_APRES") Then
            Parametre.Remove("EQUI_TYPE_APRES")
        End If
        Parametre.Add("EQUI_TYPE_APRES", ComboBoxEditApres.SelectedItem.ToString)
        If Parametre.IsClePresente("EQUI_HEURE_CHGT") Then
            Parametre.Remove("EQUI_HEURE_CHGT")
        End If
        Parametre.Add("EQUI_HEURE_CHGT", TextEditAvant.Text)
    End Sub

End Class
