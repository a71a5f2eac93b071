' Drives the international-transfer and MT101 entry form from opening to closing. On load it fills
' the beneficiary, country, currency, bank and group combos. It then picks the title and layout
' for one of three cases: a transfer object was supplied, an existing transfer id is being edited,
' or a new entry is being created. It applies default values, calls SauvegarderDonnees and then
' re-enables the combo selection flag blnActiverEventCboSelectChanged. On OK, closing validates
' and saves the entry; in "save and new" mode it rebuilds and prefills the form and cancels the
' close. On Cancel it compares the current field values with the donneesBase or donnees arrays,
' position by position, and asks the user what to do when they differ.
Imports ADODB
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ControlUtil
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.Utils
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionFichierXML


Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Order matters here: the combos are filled before any value is selected, and
    ''' blnActiverEventCboSelectChanged is switched back to True only after every programmatic
    ''' selection and the SauvegarderDonnees call.
    ''' </summary>
    Private Sub FormVirementInternational_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim imlGroupe As New ImageList
        imlGroupe.TransparentColor = Color.Transparent
        ' Reads the "images" file-based resource set from the application directory; the search
        ' icon is the only image added, so it sits at index 0.
        Dim rm As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", _
                           My.Application.Info.DirectoryPath, Nothing)

        GeneralAjouterImage("toolbar_rechercher", rm, imlGroupe)
        btnListeBanques.ImageList = imlGroupe
        btnListeBanques.ImageIndex = 0


        Dim tp As New XtraTabPage
        'forcer la couleur des onglets
        For Each tp In TabControl1.TabPages
            tp.BindingContext = TabControl1.BindingContext
        Next


        VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged)


        VirementsInternationauxRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, cboPaysBDF, , blnActiverEventCboSelectChanged)


        VirementsInternationauxRemplirListeDevises(objTableDevises, , cboDevise, blnActiverEventCboSelectChanged)

        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged)

        RemplirComboGroupe()
        RemplirCombosInfosComplementaires()

        ' Each option combo starts on its first entry.
        cboOption1.SelectedIndex = 0
        cboOption2.SelectedIndex = 0
        cboOption3.SelectedIndex = 0

        dtpDateExecution.DateTime = Date.Now
        dtpDateAchat.DateTime = Date.Now

        'cacher le filtre
        cboFiltre.Visible = False
        ' Stays False while the code below assigns SelectedIndex and SelectedValue, so those
        ' assignments run with the flag off.
        blnActiverEventCboSelectChanged = False

        '** Détermination libellé virement domestique, international, MT101
        If Not virementInternational Is Nothing Then
            Me.Text = Traduire("Création d'un virement international")
            PreRemplirChampsVirement(virementInternational, False)
        ElseIf intIdVir <> -1 Then
            If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
                Me.Text = Traduire("Modification d'un MT101")
                TabPage1.Text = "MT101"
                gbxVirement.Text = "MT101"
            ElseIf gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Then
                Me.Text = Traduire("Modification d'un virement international")
            End If
            PreRemplirChampsVirement()
        Else 'ajout
            If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
                Me.Text = Traduire("Nouveau MT101")
                TabPage1.Text = "MT101"
                gbxVirement.Text = "MT101"
            ElseIf gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Then
                Me.Text = Traduire("Nouveau virement international")
            End If
        End If

        '** Détermination si on est en mode modification ou ajout
        If intIdVir <> -1 OrElse Not virementInternational Is Nothing Then 'modication
            Dim y As Integer
            y = pnlGroupe.Size.Height
            cbosCodeBenef.Visible = False
            txtCodeBenef.TabStop = False
            btnEnrEtNouveau.Visible = False
            pnlBoutonsNouveau.Visible = False
            pnlBoutonsModifier.Visible = True
            pnlGroupe.Visible = False
            Me.CancelButton = btnAnnuler
            txtMontant.Select()

            ' When the amount-qualifier panel is not used, the boxes, the tab control and the form
            ' each shrink by that panel's full height, e.g. a 30-pixel panel makes each 30 pixels
            ' shorter so no gap remains.
            If gintQualifiantMontantOrdre = 1 Then
                PnlQualifiantMontantOrdre.Visible = True
            Else
                gbxBenef.Size = New Size(gbxBenef.Width, gbxBenef.Height - PnlQualifiantMontantOrdre.Height)
                gbxVirement.Size = New Size(gbxVirement.Size.Width, gbxVirement.Size.Height - PnlQualifiantMontantOrdre.Height)
                TabControl1.Size = New Size(TabControl1.Size.Width, TabControl1.Size.Height - PnlQualifiantMontantOrdre.Height)
                Me.Size = New Size(Me.Size.Width, Me.Size.Height - PnlQualifiantMontantOrdre.Height)
                PnlQualifiantMontantOrdre.Visible = False
            End If




        Else
            'ajout
            txtCodeBenef.Visible = False
            pnlBoutonsNouveau.Visible = True
            pnlBoutonsModifier.Visible = False
            Me.CancelButton = btnQuitter

            ' The flag is cleared again before every combo is reset to no selection.
            blnActiverEventCboSelectChanged = False


            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            cboDevise.SelectedIndex = -1
            cboPaysBDF.SelectedIndex = -1
            cbosBanque.SelectedIndex = -1

            ' Global defaults preselect the economic code, fees and payment mode. They are also
            ' written to donneesBase positions 27, 28 and 29, which are the same positions cboEco,
            ' cboFrais and cboModeReg occupy in the Cancel comparison array, so these defaults do
            ' not count as user changes.
            If gstrCodeEco <> "" Then
                cboEco.SelectedValue = gstrCodeEco
                donneesBase(27) = gstrCodeEco
            Else
                cboEco.SelectedIndex = -1
            End If
            If gstrCodeFrais <> "" Then
                cboFrais.SelectedValue = gstrCodeFrais
                donneesBase(28) = gstrCodeFrais
            Else
                cboFrais.SelectedIndex = -1
            End If
            If gstrModeReg <> "" Then
                cboModeReg.SelectedValue = gstrModeReg
                donneesBase(29) = gstrModeReg
            Else
                cboModeReg.SelectedIndex = -1
            End If


            cbosCodeBenef.Select()
            radIBAN.Checked = True

            If gintQualifiantMontantOrdre = 1 Then
                PnlQualifiantMontantOrdre.Visible = True
            Else
                ' In add mode the group panel stays visible, so the shrink is the qualifier height
                ' minus the group height: a 50-pixel qualifier and a 20-pixel group give 30
                ' pixels. If the group panel is taller, the negative difference makes everything
                ' grow instead.
                gbxBenef.Size = New Size(gbxBenef.Width, gbxBenef.Height - (PnlQualifiantMontantOrdre.Height - pnlGroupe.Height))
                gbxVirement.Size = New Size(gbxVirement.Size.Width, gbxVirement.Size.Height - (PnlQualifiantMontantOrdre.Height - pnlGroupe.Height))
                TabControl1.Size = New Size(TabControl1.Size.Width, TabControl1.Size.Height - (PnlQualifiantMontantOrdre.Height - pnlGroupe.Height))
                Me.Size = New Size(Me.Size.Width, Me.Size.Height - (PnlQualifiantMontantOrdre.Height - pnlGroupe.Height))
                PnlQualifiantMontantOrdre.Visible = False
            End If
        End If


        ' Called only after all defaults and layout are in place.
        SauvegarderDonnees()


        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False


        ' Runs after the flag is back to True, so this beneficiary preselection is not made with
        ' the flag switched off.
        If intIdBenefPreremplissage <> -1 Then
            cbosCodeBenef.SelectedValue = intIdBenefPreremplissage
            cboDevise.Select()
        End If

        '-- adaptation des contrôles vérifiant les caractères interdits -- '
        If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
            txtReference.AutoriserCaractSpeciaux = New String() {"+"}
            txtMotif4.AutoriserCaractSpeciaux = New String() {"+"}
            txtMotif3.AutoriserCaractSpeciaux = New String() {"+"}
            txtMotif2.AutoriserCaractSpeciaux = New String() {"+"}
            txtMotif1.AutoriserCaractSpeciaux = New String() {"+"}
            txtRC3.AutoriserCaractSpeciaux = New String() {"+"}
            txtRC2.AutoriserCaractSpeciaux = New String() {"+"}
            txtRC1.AutoriserCaractSpeciaux = New String() {"+"}
        ElseIf gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Then
            txtReference.AutoriserCaractSpeciaux = New String() {Nothing}
            txtMotif4.AutoriserCaractSpeciaux = New String() {Nothing}
            txtMotif3.AutoriserCaractSpeciaux = New String() {Nothing}
            txtMotif2.AutoriserCaractSpeciaux = New String() {Nothing}
            txtMotif1.AutoriserCaractSpeciaux = New String() {Nothing}
            txtRC3.AutoriserCaractSpeciaux = New String() {Nothing}
            txtRC2.AutoriserCaractSpeciaux = New String() {Nothing}
            txtRC1.AutoriserCaractSpeciaux = New String() {Nothing}
        End If

        '-- pour une domiciliation étranger le terme utilisé est Banque de dépôt au lieu du compte--'
        lblCompte.Text = Traduire("Domiciliation*")

        'Vérification des droits d'accès à la gestion des beneficiaires '
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso _
        DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" _
        AndAlso gblnProfilEnCoursAdministrateur = False Then
            PanelControlBeneficiaire1.Enabled = False
            PanelControlBeneficiaire2.Enabled = False
            pnlIbanBban.Enabled = False
        Else
            PanelControlBeneficiaire1.Enabled = True
            PanelControlBeneficiaire2.Enabled = True
            pnlIbanBban.Enabled = True
        End If

        ' Calls the checkbox handler directly, with Nothing for sender and arguments, so its logic
        ' runs once for the initial checkbox state before the form is shown.
        chkDateExecution_CheckedChanged(Nothing, Nothing)

        '***** Affichage du formulaire *****  
        GeneralAfficherForm(Me)

    End Sub


    ''' <summary>
    ''' Setting e.Cancel keeps the form open. The OK path under the Valider label is also reached by
    ''' GoTo from the Cancel path when the user answers Yes.
    ''' </summary>
    Private Sub FormVirementInternational_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = DialogResult.OK Then ' appui sur le bouton ok 
Valider:
            ' A non-zero result is a message number: it is shown, and the close is cancelled.
            Dim intRetourControl As Integer = TestValidationChamps()
            If intRetourControl <> 0 Then
                AlerteAfficherMessage(intRetourControl)
                e.Cancel = True
            Else
                ' A failed save keeps the form open with the entered values.
                If Not Enregistrer() Then
                    e.Cancel = True
                Else
                    ' The search panel is refreshed and reselects the saved id, unless the
                    ' supplied object is of a type other than ClsVirementINT.
                    If virementInternational Is Nothing OrElse virementInternational.GetType().Name = "ClsVirementINT" Then
                        gintIdElementSelectionne = intIdVir
                        RechercheMAJPanelRecherche()
                    End If

                    ' In "save and new" mode a new ClsVirementINT is built from the current ids
                    ' and strDonneesVirInt. The country, bank, intermediary and beneficiary combos
                    ' are refilled, the latter with the filter when it is checked. The fields are
                    ' cleared, SauvegarderDonnees(False) is called and the new object is
                    ' prefilled.
                    If blnNouveau Then
                        virementInternational = New ClsVirementINT(Me, intIdCompte, intIdBenef, intIdBanque, -1, strDonneesVirInt, blnRemplirCombo)

                        VirementsInternationauxRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, cboPaysBDF, , blnActiverEventCboSelectChanged)
                        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged)

                        VirementsInternationauxRemplirComboBanque(objTableTemp, cbosBanqueInterm, blnActiverEventCboSelectChanged, False)
                        VirementsInternationauxRemplirComboPays(objTableTemp, cboPaysBanqueInterm, , , , blnActiverEventCboSelectChanged)


                        If chkFiltre.Checked Then
                            VirementsInternationauxRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
                        Else
                            VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged)
                        End If
                        ViderChamps(True)
                        SauvegarderDonnees(False)
                        PreRemplirChampsVirement(virementInternational)
                        ' Focus goes to the first field not painted couleurVerr: beneficiary, then
                        ' account, then amount.
                        If cbosCodeBenef.BackColor = couleurVerr Then
                            If cbosCompte.BackColor = couleurVerr Then
                                txtMontant.Focus()
                            Else
                                cbosCompte.Focus()
                            End If
                        Else
                            cbosCodeBenef.Focus()
                        End If
                        ' Cancelling the close keeps the form open for the next entry.
                        e.Cancel = True

                        '-- MAJ du Panel Recherche afin de rafraichir la liste des virement avec les nouveaux ajouts --'
                        RechercheMAJPanelRecherche()
                    End If
                End If
            End If
        ElseIf Me.DialogResult = DialogResult.Cancel Then ' appui sur le bouton annulé
            ' The 44 values are stored as strings in a fixed order that donneesBase and donnees
            ' must share. Key positions: 18 is the amount, 25 the execution-date text, 26 its
            ' checkbox, 33 the currency-purchase radio and 35 the purchase-date text. Booleans
            ' become "True"/"False" strings.
            Dim blnChangement As Boolean = False
            Dim strIban As String = RecupererIbanBban.Trim
            Dim donneesFormulaire() As String = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, _
                                                    cboCodePays.SelectedValue, txtIdentification.Text, txtnumTelephone.Text, cbosCompte.Text, radBBAN.Checked, strIban, cbosBanque.Text, _
                                                    cboCodePaysBanque.SelectedValue, txtAdresseBanque1.Text, txtAdresseBanque2.Text, txtAdresseBanque3.Text, txtCodeBic.Text, cboDevise.SelectedValue, _
                                                    txtMontant.getMontant, _
                                                    txtReference.Text, txtMotif1.Text, txtMotif2.Text, txtMotif3.Text, _
                                                    txtMotif4.Text, cboPaysBDF.Text, dtpDateExecution.Text, chkDateExecution.Checked, _
                                                    cboEco.SelectedValue, cboFrais.SelectedValue, cboModeReg.SelectedValue, txtRC1.Text, txtRC2.Text, txtRC3.Text, _
                                                    radAchatDevise.Checked, txtRefContrat.Text, dtpDateAchat.Text, txtCoursChange.Text, chkBanqueInterm.Checked, cbosBanqueInterm.Text, cboPaysBanqueInterm.SelectedValue, _
                                                     txtAdresse1BanqueInterm.Text, txtAdresse2BanqueInterm.Text, txtAdresse3BanqueInterm.Text, txtCodeBICBanqueInterm.Text}

            ' An unchecked execution date, or a checked purchase radio, blanks the matching date
            ' text so that the date alone does not register as a change.
            If donneesFormulaire(26) = False Then
                donneesFormulaire(25) = ""
            End If
            If donneesFormulaire(33) = True Then
                donneesFormulaire(35) = ""
            End If


            Dim i As Integer = 0
            Dim intRetourControl As Integer = -1
            ' For a new entry, every position except 25 and 35 is compared with donneesBase, and
            ' the first difference sets message 7200. For example, at i = 25 the test is skipped
            ' whatever the date text holds.
            If intIdVir = -1 Then
                i = 0
                While i <= UBound(donneesFormulaire)
                    If i = 18 Then
                        If donneesBase(i) = donneesFormulaire(i) Then
                        Else
                            intRetourControl = 7200
                            Exit While
                        End If
                    Else
                        If Not i = 35 And Not i = 25 AndAlso donneesBase(i) <> donneesFormulaire(i) Then
                            intRetourControl = 7200
                            Exit While
                        End If
                    End If

                    i = i + 1
                End While

            Else
                ' When editing, all positions, including both dates, are compared with donnees,
                ' and the first difference sets message 7108.
                i = 0
                While i <= UBound(donneesFormulaire)
                    If i = 18 Then
                        If donnees(i) = donneesFormulaire(i) Then
                        Else
                            intRetourControl = 7108
                            Exit While
                        End If
                    Else
                        If donnees(i) <> donneesFormulaire(i) Then
                            intRetourControl = 7108
                            Exit While
                        End If
                    End If

                    i = i + 1
                End While

                ' Execution-date check: if the checkbox is on both now and in donnees, the date
                ' texts are compared. If the checkbox state differs between the two, that alone
                ' counts as a change.
                If chkDateExecution.Checked = True And donnees(26) = True Then
                    If Not donnees(25) = donneesFormulaire(25) Then
                        intRetourControl = 7108
                    End If
                ElseIf chkDateExecution.Checked = True And donnees(26) = False Then
                    intRetourControl = 7108
                ElseIf chkDateExecution.Checked = False And donnees(26) = True Then
                    intRetourControl = 7108
                End If

            End If
            ' Answer handling: Yes jumps to Valider and validates and saves as if OK had been
            ' pressed. No lets the form close without saving. Any other answer keeps the form open
            ' with focus on the beneficiary code.
            If intRetourControl <> -1 Then
                Dim rep As MsgBoxResult = AlerteAfficherMessage(intRetourControl)
                Refresh()
                If rep = MsgBoxResult.Yes Then
                    GoTo Valider
                ElseIf rep = MsgBoxResult.No Then
                Else
                    e.Cancel = True
                    cbosCodeBenef.Focus()
                End If
            End If

        End If
        ' Reset on every close attempt, including cancelled ones, so a later OK closes normally
        ' unless "save and new" sets it again.
        blnNouveau = False
    End Sub



End Class
