' A dialog asks for the name of a new group in the module held in gstrModuleSelectionne. When it
' is closed with OK, it rejects an empty name. It then counts the rows that already use that name
' in the module's own table and creates the group only when the count is zero. The count is kept
' in a form-level DataTable that RecupererGroupes fills and the Closing handler reads, so the
' query must run before its first cell is read. The Load and Help handlers branch on the same
' module value, so a module added to one Select Case normally needs matching branches in the
' others.
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees

''' <summary>
''' The DataTable field declared below is the only state shared between methods: RecupererGroupes
''' replaces it on every call and the Closing handler reads its first cell right after.
''' </summary>
Public Class FormNouveauGroupe

    'DataTable contenant le résultat de la requete permettant de savoir si le groupe est utilisé par une rubrique
    Dim objTableReperes As New DataTable

    ''' <summary>
    ''' The icon and the control translation are applied here, before the form is shown; the text
    ''' box is selected again in Load once the form exists.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        txtGroupe.Focus()

        'APPEL DE LA METHODE POUR LES TRADUCTION DES CONTROLES AUTRES
        GeneralRechercherControlATraduire((Me))

    End Sub

    ''' <summary>
    ''' Builds a COUNT query on the group column of the selected module's table and runs it against
    ''' that module's database. Returns True when a table came back and False when the data call
    ''' returned Nothing; it leaves the count itself for the caller to judge.
    ''' </summary>
    Private Function RecupererGroupes() As Boolean
        Dim strRequete As String
        Select Case gstrModuleSelectionne
            Case ListeModule.ModulePrelevement.ValeurModule

                ' The typed name is put straight into the SQL with every single quote doubled, so
                ' Groupe d'Est becomes 'Groupe d''Est' and stays one literal.
                strRequete = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                             " FROM REPERE_DESTINATAIRE " & _
                             " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                ' The field is cleared before each query so that a failed read leaves Nothing, and
                ' the function then returns False instead of reusing an earlier result.
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)

            Case ListeModule.ModuleVirement.ValeurModule

                strRequete = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                             " FROM REPERE_BENEFICIAIRE " & _
                             " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' These two modules share one branch and count rows in the same beneficiary table.
            Case ListeModule.ModuleVIREUR.ValeurModule, ListeModule.ModuleVIRINT.ValeurModule

                strRequete = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                             " FROM REPERE_BENEFICIAIRE " & _
                             " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

            Case ListeModule.ModuleMT101.ValeurModule
                strRequete = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                             " FROM REPERE_BENEFICIAIRE " & _
                             " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)

            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                strRequete = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                             " FROM REPERE_BENEFICIAIRE " & _
                             " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

            Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                strRequete = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                             " FROM REPERE_DESTINATAIRE " & _
                             " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

            Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strRequete = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                             " FROM REPERE_DESTINATAIRE " & _
                             " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strRequete = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                             " FROM REPERE_DESTINATAIRE " & _
                             " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

            Case ListeModule.ModuleReleve.ValeurModule

                ' For statements, groups are account balancing groups in GROUPE_EQUILIBRAGE
                ' matched on GROUP_NAME, read from the treasury module's database.
                strRequete = "SELECT COUNT(ID) " & _
                             " FROM GROUPE_EQUILIBRAGE " & _
                             " WHERE GROUP_NAME = '" & Replace(txtGroupe.Text, "'", "''") & "';"
                objTableReperes = Nothing
                objTableReperes = RecupererDonneesBase(strRequete, ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
        End Select

        ' Only a failed read gives False; a count of zero is still a success and means the name is
        ' free.
        If objTableReperes Is Nothing Then
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Enter is turned into a Tab keystroke, so pressing it moves focus to the next control instead
    ''' of acting directly on the form.
    ''' </summary>
    Private Sub FormNouveauGroupe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub FormNouveauGroupe_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Each module points the help to its own group page with the "#Creer" anchor, before the
        ' shared help handler runs.
        Select Case gstrModuleSelectionne
            Case ListeModule.ModulePrelevement.ValeurModule
                Aide.AideMajParametres(ListeModule.ModulePrelevement.PREL_GROUPE_DEST, "#Creer", "")
            Case ListeModule.ModuleVirement.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleVirement.VIR_GROUPE_BENEF, "#Creer", "")
            Case ListeModule.ModuleVIREUR.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF, "#Creer", "")
            Case ListeModule.ModuleVIRINT.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF, "#Creer", "")
            Case ListeModule.ModuleMT101.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleMT101.MT101_GROUPE_BENEF, "#Creer", "")
            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF, "#Creer", "")
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST, "#Creer", "")
            Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST, "#Creer", "")
            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                Aide.AideMajParametres(ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST, "#Creer", "")
            Case ListeModule.ModuleReleve.ValeurModule
                ' The statements module opens the treasury account-group page, matching the
                ' treasury database used by its query.
                Aide.AideMajParametres(ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE, "#Creer", "")

        End Select
        ' Forwarding must come after the module branch, because the main form's handler uses the
        ' parameters set just above.
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormNouveauGroupe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'selectionne le texte dans la textbox txtGroupe
        txtGroupe.Select()

        'BUG 3306
        'Dans le cas du SCT et du SDD on met le maxlength à 70 car 70 cararctères autorisés dans le GROUP_NAME
        If gstrModuleSelectionne = ListeModule.ModuleSEPACreditTransfert.ValeurModule _
                OrElse gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule Then

            ' Only these two modules get 70 characters; the other modules keep the length set on
            ' the control at design time.
            txtGroupe.MaxLength = 70
        End If

        ' The form is displayed only after the length limit is set, so the user can never type
        ' past it.
        GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' Checks run only when the dialog closes with OK; any other result closes it without
    ''' validating or saving anything.
    ''' </summary>
    Private Sub FormNouveauGroupe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            'Test validité
            'Si le nom du groupe n'a pas été saisi
            If txtGroupe.Text = "" Then
                ' Only an exactly empty string is refused here, so a name made only of spaces goes
                ' on to the duplicate check. Focus returns to the box and the close is cancelled.
                AlerteAfficherMessage(5313, "", "", "")
                txtGroupe.Focus()
                e.Cancel = True
            ElseIf RecupererGroupes() Then

                ' The first cell of the first row holds the COUNT result. With a count of 1,
                ' message 5709 is shown and the dialog stays open, so no duplicate group is
                ' created.
                If CInt(objTableReperes.Rows(0).Item(0)) <> 0 Then
                    AlerteAfficherMessage(5709, "", "", "")
                    e.Cancel = True
                Else
                    ' With a count of zero, the module's own routine creates the group, and the
                    ' search panel is then refreshed with the new name.
                    Select Case gstrModuleSelectionne
                        Case ListeModule.ModulePrelevement.ValeurModule
                            PrelevementsAjouterGroupe(txtGroupe.Text)
                        Case ListeModule.ModuleVirement.ValeurModule
                            VirementsAjouterGroupe(txtGroupe.Text)
                        ' The three international transfer modules share one add routine.
                        Case ListeModule.ModuleVIREUR.ValeurModule, ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleMT101.ValeurModule
                            VirementsInternationauxAjouterGroupe(txtGroupe.Text)
                        Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                            SCTAjouterGroupe(txtGroupe.Text)
                        Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                            ' The core and B2B direct debit modules use the same routine and
                            ' differ only by the Boolean argument, False here and True below.
                            SDDAjouterGroupe(txtGroupe.Text, False)
                        Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                            SDDAjouterGroupe(txtGroupe.Text, True)
                        Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                            SMRAjouterGroupe(txtGroupe.Text)
                        Case ListeModule.ModuleReleve.ValeurModule
                            ' The statements module stores its group through the treasury add
                            ' routine, the same side its duplicate check queried.
                            TresorerieAjouterGroupe(txtGroupe.Text)
                    End Select
                    'rafraichissement du treeview
                    RechercheMAJPanelRecherche(False, txtGroupe.Text, False, True)
                End If
            Else
                ' The duplicate check could not be read, so nothing is saved and the dialog stays open.
                e.Cancel = True
            End If
        End If
    End Sub
End Class
