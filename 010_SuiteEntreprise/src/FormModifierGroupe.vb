' Renames a group of recipients or beneficiaries for whichever payment module is selected in the
' global TurboDLL.General.gstrModuleSelectionne. On load, the old name comes from the current
' search row and the user types a new one. When the form closes with OK, the Closing handler
' checks the new name. It must not be empty, must differ from the old name, and must not already
' exist. For the last check, RecupererGroupes runs a COUNT query into the shared objTableReperes
' table. The module-specific rename routine is then called and the search panel refreshed. Setting
' e.Cancel keeps the form open so the user can correct the entry.
Imports ControlUtil
Imports TurboDLL
Imports System.ComponentModel
Public Class FormModifierGroupe
    Inherits DevExpress.XtraEditors.XtraForm
    '__________________________________________________________________________________________________
    'F60         VARIABLES"GLOBALES" PRIVEES 
    '__________________________________________________________________________________________________
    Private objTableReperes As New DataTable

    '__________________________________________________________________________________________________
    'F62         PROPRIETES EN LECTURE/ECRITURE PUBLIQUES                           
    '__________________________________________________________________________________________________
    'pas de propriétés

    '__________________________________________________________________________________________________
    'F64         CONSTRUCTEURS 
    '__________________________________________________________________________________________________
    Public Sub New(Optional ByVal intMaxLength As Integer = 10)
        MyBase.New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        ' Load calls Select on the same box again once the form is loading, so the new name field
        ' is the one ready for typing.
        txtNouveauGroupe.Focus()
        ' Hands the whole form to the shared translation routine, which goes through its controls.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        txtAncienGroupe.MaxLength = intMaxLength
        txtNouveauGroupe.MaxLength = intMaxLength
    End Sub

    '__________________________________________________________________________________________________
    'F65         ROUTINES PRIVEES 
    '__________________________________________________________________________________________________
    Private Function RecupererGroupes() As Boolean
        ' The module picks the table and database: Prelevement, SEPA direct debit, B2B and
        ' SEPAmail RUBIS count in REPERE_DESTINATAIRE, the transfer modules count in
        ' REPERE_BENEFICIAIRE.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                ' Single quotes in the new name are doubled so the literal stays whole, e.g. L'Est
                ' is sent as 'L''Est'.
                Dim strRequete As String = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                                                " FROM REPERE_DESTINATAIRE " & _
                                                " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                ' Cleared first so the Nothing check at the end reflects this query's own result.
                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                Dim strRequete As String = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                                            " FROM REPERE_BENEFICIAIRE " & _
                                            " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
            ' VIREUR and VIRINT share one query and both read the VIRINT database.
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                Dim strRequete As String = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                                           " FROM REPERE_BENEFICIAIRE " & _
                                           " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
            ' Reads the MT101 database with the same beneficiary query as the other transfer
            ' modules.
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule, AccesModules.ListeModule.ModuleMT101.ValeurModule
                Dim strRequete As String = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                                           " FROM REPERE_BENEFICIAIRE " & _
                                           " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

            ' SEPA credit transfer uses its own database but the same beneficiary table.
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                Dim strRequete As String = "SELECT COUNT( [REPERE_BENEFICIAIRE].[BENEF_REPERE]) " & _
                                           " FROM REPERE_BENEFICIAIRE " & _
                                           " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Plain and B2B direct debit each query their own database with the recipient table.
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                Dim strRequete As String = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                                            " FROM REPERE_DESTINATAIRE " & _
                                            " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                Dim strRequete As String = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                                           " FROM REPERE_DESTINATAIRE " & _
                                           " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                Dim strRequete As String = "SELECT COUNT( [REPERE_DESTINATAIRE].[DEST_REPERE]) " & _
                                           " FROM REPERE_DESTINATAIRE " & _
                                           " WHERE REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(txtNouveauGroupe.Text, "'", "''") & "';"

                objTableReperes = Nothing
                objTableReperes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        End Select

        ' Only reports whether a table came back; the caller decides from the count whether the
        ' name is taken.
        If objTableReperes Is Nothing Then
            Return False
        End If
        Return True
    End Function
    '__________________________________________________________________________________________________
    'F70         EVENEMENTS DES CONTROLES 
    '__________________________________________________________________________________________________
    Private Sub FormModifierGroupe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is turned into a simulated Tab, so pressing it moves to the next control instead
        ' of confirming the form.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    '__________________________________________________________________________________________________
    Private Sub FormModifierGroupe_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Points the help system at the module's group parameter page with anchor "#Modifier".
        ' Modules without a case here go straight to the main form's help handler.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                Aide.AideMajParametres(AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST, "#Modifier", "")
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                Aide.AideMajParametres(AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF, "#Modifier", "")
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                Aide.AideMajParametres(AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF, "#Modifier", "")
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                Aide.AideMajParametres(AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF, "#Modifier", "")
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                Aide.AideMajParametres(AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF, "#Modifier", "")
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                Aide.AideMajParametres(AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF, "#Modifier", "")
        End Select

        ' The main form's handler shows help using whatever topic was set just above.
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub


    '__________________________________________________________________________________________________
    Private Sub FormModifierGroupe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The first element of the current search row is taken as the old group name; with no row
        ' the old name stays empty.
        Dim objLigneRecherche() As Object = Recherche.RechercheRecupererElementRecherche

        If Not objLigneRecherche Is Nothing Then
            txtAncienGroupe.Text = CStr(objLigneRecherche(0))
        End If
        txtNouveauGroupe.Select()

        ' Groups in SEPA credit transfer may be up to 70 characters, whatever length the
        ' constructor received.
        If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule Then
            txtAncienGroupe.MaxLength = 70
            txtNouveauGroupe.MaxLength = 70
        End If


        '___________________________________________________________________________________________
        General.GeneralAfficherForm(Me)
    End Sub

    '__________________________________________________________________________________________________
    '14/11/2007
    '__________________________________________________________________________________________________
    Private Sub FormModifierGroupe_Closing(ByVal sender As Object, _
                                   ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Only OK closes are checked and acted on; any other close skips validation and leaves the
        ' data unchanged.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            '*** si on n'a pas saisi de nom de groupe 
            If txtNouveauGroupe.Text = "" Then
                Alerte1.AlerteAfficherMessage(5313, "", "", "")
                txtNouveauGroupe.Focus()
                e.Cancel = True

            ElseIf txtNouveauGroupe.Text = txtAncienGroupe.Text Then
                Alerte1.AlerteAfficherMessage(5353, "", "", "")
                txtNouveauGroupe.Focus()
                e.Cancel = True

            Else
                '*** vérification de l'"unicité" de la clé primaire 
                If Me.RecupererGroupes = True Then
                    ' A non-zero count means the new name already exists in that module, e.g. a
                    ' count of 1 shows alert 5709 and keeps the form open.
                    If CInt(objTableReperes.Rows(0).Item(0)) <> 0 Then
                        Alerte1.AlerteAfficherMessage(5709, "", "", "")
                        e.Cancel = True
                    Else
                        '___________________________________________________________________________________________ 
                        Select Case TurboDLL.General.gstrModuleSelectionne
                            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                                Prelevements.PrelevementsModifierGroupe(txtNouveauGroupe.Text, txtAncienGroupe.Text)

                            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                                Virements.VirementsModifierGroupe(txtNouveauGroupe.Text, txtAncienGroupe.Text)

                            ' VIREUR, VIRINT and MT101 share the international transfer rename
                            ' routine.
                            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule, _
                                    AccesModules.ListeModule.ModuleVIRINT.ValeurModule, _
                                     AccesModules.ListeModule.ModuleMT101.ValeurModule
                                VirementsInternationaux.VirementsInternationauxModifierGroupe(txtNouveauGroupe.Text, txtAncienGroupe.Text)

                            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                                CreditTransfert.SCTModifierGroupe(txtNouveauGroupe.Text, txtAncienGroupe.Text)

                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                                ' Plain and B2B direct debit use the same routine and differ only
                                ' in the third argument.
                                DebitDirect.SDDModifierGroupe(txtNouveauGroupe.Text, txtAncienGroupe.Text, False)

                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                                DebitDirect.SDDModifierGroupe(txtNouveauGroupe.Text, txtAncienGroupe.Text, True)
                            ' SEPAmail RUBIS has its own rename routine.
                            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                                SEPAmailModule.SMRModifierGroupe(txtNouveauGroupe.Text, txtAncienGroupe.Text)
                        End Select

                        ' Refreshes the search panel with the new name. This runs whenever the
                        ' uniqueness check passes, even for a module with no case in the Select
                        ' above.
                        Recherche.RechercheMAJPanelRecherche(False, txtNouveauGroupe.Text, False, True)
                    End If
                End If
            End If

        End If

    End Sub

End Class
