' Lets the user choose which VIR_EQUI account is the pivot ('P'), with the others set to 'E', and
' set its foot amount (DOS_PIED_COMPTE). On load, a synchronisation check runs first, then
' RemplirGrille fills the lookup from VIR_EQUI with a formatted BBAN/IBAN column and preselects an
' account. Each selection change shows the bank, BBAN/IBAN, last statement balance and stored foot
' amount. Closing with OK requires a selection and then writes the new pivot through
' MettreAJourBDD.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Public Class FormParametrageComptePivot

#Region "Instance variables"
    ''' <summary>
    ''' Every VIR_EQUI row loaded by RemplirGrille. It is the lookup's data source and is read again
    ''' by MettreAJourBDD to find the pivot as it was at load time.
    ''' </summary>
    Private DataTableCompte As DataTable

    Private strIdGroupe As String = ""
#End Region

#Region "Constructors"
    ''' <summary>
    ''' If strIdGroupePP is omitted, strIdGroupe becomes Nothing rather than "".
    ''' </summary>
    Public Sub New(Optional strIdGroupePP As String = Nothing)

        MyBase.New()

        'Ce appel est requis par le concepteur.
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau

        If TurboDLL.General.gblnAfficherLogoTurbo = True Then

            Me.imgLogoTurbo.Visible = True

        Else

            Me.imgLogoTurbo.Visible = False

        End If

        Me.imgLogoTurbo.Size = New Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage


        Me.imgLogoTurbo.Image = General.LogoTurbo
        GeneralRechercherControlATraduire(Me)

        strIdGroupe = strIdGroupePP

    End Sub

#End Region

#Region "Event handlers"
    Private Sub FormParametrageEquilibrage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Runs before RemplirGrille, so the lookup is filled only after this check.
        Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        RemplirGrille()


    End Sub
#End Region

    Private Sub LookUpEditComptePivot_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LookUpEditComptePivot.EditValueChanged

        Dim objTmp As Object

        'Rien de sélectionné
        If LookUpEditComptePivot.EditValue Is Nothing Then

            lblBanque_Value.Text = ""
            lblBBAN_IBAN_Value.Text = ""
            lblSoldeDernierReleve_Value.Text = ""
            TextboxMontantPiedCompte.Text = "0"
            Exit Sub

        End If

        'SOLDE_VALEUR_PREV correspond au solde au dernier relevé
        objTmp = RecupererDonneeChamp(ModuleReleve.BDD, "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " + LookUpEditComptePivot.EditValue.ToString + " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DOS_CODE = " + LookUpEditComptePivot.EditValue.ToString + ")", "", Nothing)
        If Not objTmp Is Nothing Then
            lblSoldeDernierReleve_Value.Text = FormaterMontant(objTmp.ToString, 2) + " EUR"
        Else
            lblSoldeDernierReleve_Value.Text = ""
        End If

        ' Bank and BBAN/IBAN come from the lookup's own data source row whose DOS_CODE matches, so
        ' no query is needed. DOS_BBAN_IBAN is the column computed in RemplirGrille.
        lblBanque_Value.Text = LookUpEditComptePivot.Properties.GetDataSourceValue("DOS_BANQUE", LookUpEditComptePivot.Properties.GetDataSourceRowIndex("DOS_CODE", LookUpEditComptePivot.EditValue)).ToString
        lblBBAN_IBAN_Value.Text = LookUpEditComptePivot.Properties.GetDataSourceValue("DOS_BBAN_IBAN", LookUpEditComptePivot.Properties.GetDataSourceRowIndex("DOS_CODE", LookUpEditComptePivot.EditValue)).ToString

        objTmp = RecupererDonneeChamp(ModuleReleve.BDD, "VIR_EQUI", "DOS_PIED_COMPTE", "DOS_CODE = " + LookUpEditComptePivot.EditValue.ToString, "", Nothing)

        If Not objTmp Is Nothing Then

            TextboxMontantPiedCompte.Text = FormaterMontant(objTmp.ToString, 2)

        Else

            TextboxMontantPiedCompte.Text = "0"

        End If




    End Sub

    Private Sub FormClosing_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing



        ' Only an OK result saves. Any other close discards the changes.
        If Me.DialogResult = DialogResult.OK Then

            If LookUpEditComptePivot.EditValue Is Nothing Then

                'Aucun compte sélectionné
                AlerteAfficherMessage(8961, "", "", "")
                ' Cancelling the close keeps the dialog open so the user can pick an account.
                e.Cancel = True
                Exit Sub

            End If

            MettreAJourBDD()

        End If

    End Sub

    Private Sub MettreAJourBDD()

        Dim str As List(Of String), arrstr(1) As String
        Dim drsTemp As DataRow()

        str = New List(Of String)

        arrstr(0) = Nothing
        arrstr(1) = Nothing

        ' The previous pivot is read from the rows loaded at start, not from the current database.
        drsTemp = DataTableCompte.Select("DOS_PIVOT_ESCLAVE = 'P'")

        ' For example, if account 12 was the pivot and 7 is chosen, 12 and any other 'P' become
        ' 'E', then 7 becomes 'P' with the typed amount. If 7 was already the pivot, the else
        ' branch demotes every 'P' and promotes 7 again, so its foot amount is still saved.
        If drsTemp.Length > 0 AndAlso
        drsTemp(0).Item("DOS_CODE").ToString <> LookUpEditComptePivot.EditValue.ToString Then
            arrstr(0) = "UPDATE VIR_EQUI SET DOS_PIVOT_ESCLAVE = 'E' WHERE DOS_CODE = " + drsTemp(0).Item("DOS_CODE").ToString + " OR DOS_PIVOT_ESCLAVE = 'P'"
            arrstr(1) = "UPDATE VIR_EQUI SET DOS_PIVOT_ESCLAVE = 'P', DOS_PIED_COMPTE = " + FormaterMontantSQL(TextboxMontantPiedCompte.Text) + " WHERE DOS_CODE = " + LookUpEditComptePivot.EditValue.ToString
        Else
            arrstr(0) = "UPDATE VIR_EQUI SET DOS_PIVOT_ESCLAVE = 'E' WHERE DOS_PIVOT_ESCLAVE = 'P'"
            arrstr(1) = "UPDATE VIR_EQUI SET DOS_PIVOT_ESCLAVE = 'P', DOS_PIED_COMPTE = " + FormaterMontantSQL(TextboxMontantPiedCompte.Text) + " WHERE DOS_CODE = " + LookUpEditComptePivot.EditValue.ToString
        End If

        ' Both statements go in one transaction, so demotion and promotion apply together.
        ExecuterTransaction(arrstr, ModuleReleve.BDD)
        ExecuterTransaction(arrstr, ModuleReleve.BDD)

    End Sub

    Private Sub RemplirGrille()

        ' -1 means no code has been captured yet. It then takes the first row's DOS_CODE as the
        ' fallback selection.
        Dim intDOS_CODE As Integer = -1

        '**********PARTIE RECUPERATION DES DONNEES DANS LA BASE***************

        DataTableCompte = RecupererDonneesBase("SELECT * FROM VIR_EQUI", ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        ' An empty table shows a message and closes with Cancel, so FormClosing writes nothing.
        If DataTableCompte.Rows.Count = 0 Then

            AlerteAfficherMessage(8967, "", "", "")
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
            Return

        End If

        If Not DataTableCompte Is Nothing Then

            Dim drsComptes As DataRow()
            ' This column exists only in memory. It holds the display form of IBAN or RIB.
            DataTableCompte.Columns.Add("DOS_BBAN_IBAN")

            For Each drTemp As DataRow In DataTableCompte.Rows
                If intDOS_CODE = -1 Then intDOS_CODE = CType(drTemp.Item("DOS_CODE").ToString, Integer)

                ' The IBAN is used when present. Otherwise the RIB is formatted in mode 2 with the
                ' row's country code.
                If drTemp.Item("DOS_IBAN").ToString <> "" Then
                    drTemp.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(drTemp.Item("DOS_IBAN").ToString, 0, "")
                Else
                    drTemp.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(CStr(drTemp.Item("DOS_RIB")), 2, CStr(drTemp.Item("DOS_CODEPAYS")))
                End If

            Next

            LookUpEditComptePivot.Properties.DataSource = DataTableCompte

            drsComptes = DataTableCompte.Select("DOS_PIVOT_ESCLAVE = 'P'")

            ' The existing pivot is preselected, or else the first row. Setting EditValue raises
            ' EditValueChanged, which fills the labels and the foot amount.
            If drsComptes.Length > 0 Then

                LookUpEditComptePivot.EditValue = drsComptes(0).Item("DOS_CODE")

            Else

                LookUpEditComptePivot.EditValue = intDOS_CODE

            End If

        End If

    End Sub
End Class
