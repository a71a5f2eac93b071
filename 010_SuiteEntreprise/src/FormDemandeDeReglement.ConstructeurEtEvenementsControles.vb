' Constructor and control event handlers for the payment-request form, covering the payee bank
' details (BIC, IBAN/BBAN segments, bank country, domiciliation name), the payee-list filter, the
' date pickers, the drive/folder picker and saving the PDF attachment. Handlers share guard flags:
' blnActiverEventCboSelectChanged stops combo and checkbox handlers from reacting while code
' refills or edits controls, and blnChargement does the same for the drive combo.
' loadDomiciliations fills listeDomiciliations, and calculerDomiciliation checks names against it
' before writing into objTableDestinataire. Bank lookups, BIC/IBAN checks and field formatting are
' delegated to General, TurboDLL and SEPAmailModule. EnregistrerPieceJointe reads the selected
' file, the byte buffer and the path fields, then writes the attachment id (or NULL) into
' DEMANDE_REGLEMENT.
Imports System.Runtime.InteropServices
Imports System.IO
Imports TurboDLL
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Collections
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting.Control
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.TextEdit


Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables SEPAmail"

    ''' <summary>
    ''' Day count read by chkDateExecution_CheckedChanged: the expiration date is ticked
    ''' automatically only when this is above zero.
    ''' </summary>
    Protected intNbJoursExpiration As Integer = 0
    Protected blnObosoleteDebut As Boolean = False
    ''' <summary>
    ''' Request number used by EnregistrerPieceJointe as the DEMANDE_REGLEMENT row to update when
    ''' intIdVir is empty or -1; -1 means none was passed to the constructor.
    ''' </summary>
    Protected intDREAModifier As Integer = -1

    ' - Redéfinition des variables pour l'utilisation avec la gestion actuelle des listes avec Récursivité

    ' Permettre la sauvegarde d'une DRE dans le btn enregistrer et fermer

    ' Pièce jointe
    Protected intNbDir As Integer = 0
    Protected strCurrentPath As String = ""
    Protected dicHashRapide As New Dictionary(Of String, Integer)
    Protected strSelectedFile As String = ""
    ''' <summary>
    ''' Starts True so cbLecteur_SelectedIndexChanged ignores selection changes until
    ''' LoadCurrentPathLetter sets it back to False.
    ''' </summary>
    Protected blnChargement As Boolean = True
    Protected intNbFile As Integer = 0
    Protected blnLoadEnCours As Boolean = False
    ''' <summary>
    ''' Attachment content; EnregistrerPieceJointe sends it Base64-encoded to AjoutPieceJointe.
    ''' </summary>
    Dim btFile() As Byte = New Byte() {}
    ''' <summary>
    ''' Gate for EnregistrerPieceJointe: while False, saving the attachment does nothing and returns
    ''' True.
    ''' </summary>
    Protected blnIsPieceJointeModifiee As Boolean = False

#End Region

#Region "Variables"

    Dim intDodCodeSelectionne As Integer = -1


#End Region
    Dim blnIsModif As Boolean = False
    Public blnEditionManuelleDom As Boolean = False

    Dim objTableCodesDest As New DataTable
    Dim objTableCodesBanques As New DataTable
    Dim objTableCodesPays As New DataTable
    Dim objTableCodesPaysBanque As New DataTable
    Dim objTableCodesUltimateDebtor As New DataTable
    Dim couleurVerr As Color = Color.Yellow

    Dim objTableDestinataire As New DataTable
    Dim objTableTemp As New DataTable
    Dim blnActiverEventCboLeave As Boolean = False
    ''' <summary>
    ''' Guard read by the bank-country, filter and filter-checkbox handlers; code sets it to False
    ''' around programmatic changes so those handlers skip their work.
    ''' </summary>
    Dim blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Twenty-three string slots, empty except index 12, 17 and 18 ("0") and 16 ("False");
    ''' donneesBase holds the same defaults for the first twenty slots.
    ''' </summary>
    Dim donnees As String() = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "", "False", "0", "0", "", "", "", ""}
    Dim donneesBase As String() = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "", "False", "0", "0", ""}
    Dim intIdVir As Integer = -1
    Dim intIdDest As Integer = -1
    Dim intIdCompte As Integer = -1
    Dim intIdBanque As Integer = -1

    Dim intIdDestPreremplissage As Integer = -1


    Dim blnNouveau As Boolean = False
    Dim blnModifAutorisee As Boolean = True
    Dim blnActionChkFiltre As Boolean = True
    Public blnAjouterDestASocieteSelectionnee As Boolean = False
    Dim blnPoserQuestion As Boolean = True
    Dim strLibelleBanqueInitial As String = ""
    Dim blnMajBanque As Boolean = True
    ''' <summary>
    ''' Searched with InStr, so a bank country counts as listed when its code appears anywhere
    ''' inside this string.
    ''' </summary>
    Dim strListePaysUE As String = ""

    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef IdDestPreremplissage As Integer = (-1), Optional ByVal intDREAModifierPP As Integer = -1, Optional ByVal lstIndicesDREAModifierPP As List(Of Integer) = Nothing)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        blnModif = blnModif

        ' In edit mode the element id comes from the shared selection
        ' (General.gintIdElementSelectionne); otherwise only the payee id used for prefilling is
        ' kept.
        If blnModif Then
            intIdVir = General.gintIdElementSelectionne

        Else
            intIdDestPreremplissage = IdDestPreremplissage


        End If


        ' Ajoute une icône à la fenêtre
        Me.Icon = General.IconeSuiteEntreprise

        ' Traduction de la fenêtre
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        ' The dynamic label text and the SEPA regular-expression mask on txtMotif1 are applied
        ' only when the language administration mode is off.
        If Not TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            ' Traduction des labels dynamiques
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
            txtMotif1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            txtMotif1.Properties.Mask.EditMask = General.setEditMask("SEPA", txtMotif1.MaxLength)
        End If

        ' Redéfinition des variables pour l'utilisation avec la gestion actuelle des listes avec Récursivité
        ' Passage par paramètre
        intDREAModifier = intDREAModifierPP
        ' Both values are copied as passed and are read later by other parts of the class, for
        ' example intDREAModifier in EnregistrerPieceJointe.
        lstIndicesDREAModifier = lstIndicesDREAModifierPP

    End Sub


    Private Sub cboEco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEco.SelectedIndexChanged
        ' Exposes the full text of the selected economic code as a tooltip, since the combo may be
        ' too narrow to show it.
        lblCodeEco.ToolTip = cboEco.Text
    End Sub


#Region "Recherche des code BIC ET IBAN"


    ''' <summary>
    ''' vérifie lelement de banque et l'affiche dans le ciomposant nom de la banque
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtCodeBic_Leave(sender As Object, e As System.EventArgs) Handles txtCodeBic.Leave
        Dim strCodeBic As String

        strCodeBic = CType(txtCodeBic, TextEdit).Text
        ' Mid is 1-based, so this tests characters 9 to 11: "ABCDFRPPXXX" becomes "ABCDFRPP". The
        ' test is case-insensitive, but the kept eight characters keep their original case.
        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If

        ' The bank name is set first so calculerDomiciliation can derive the domiciliation from it
        ' before the bank record lookup runs.
        txtNomBanque.Text = TurboDLL.General.GetAgenceFromCodeBic(strCodeBic)
        calculerDomiciliation(txtNomBanque.Text)

        ' Looks up the bank for this BIC, passing the bank table, the initial label, the
        ' bank-country combo, intIdBanque and the guard flag; the SEPA-ability and BIC/IBAN checks
        ' then report through ErrorProvider1.
        General.GeneralRecupererBanqueInt("SCT", strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, _
                               intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        General.GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)

        'controle i bic iban
        General.GeneralControlerBicIban(lblIBAN, strCodeBic, RecupererIban(), ErrorProvider1)


    End Sub

    ''' <summary>
    ''' Builds a domiciliation name from the bank name and stores it on the selected account row. It
    ''' does nothing when blnIsModif or blnEditionManuelleDom is True, so a name the user typed is
    ''' never overwritten.
    ''' </summary>
    Private Sub calculerDomiciliation(strNomBanque As String)
        If Not blnIsModif Then
            If Not blnEditionManuelleDom Then
                Dim i As Integer = 1
                Dim strNomBase As String = strNomBanque
                If Not IsNothing(listeDomiciliations) Then
                    ' The name is made unique against the payee's existing domiciliations. Each
                    ' pass appends the next zero-padded counter to the original name, so "BANQUE X"
                    ' becomes "BANQUE X001" and then "BANQUE X002". The loop only ends once the
                    ' value is absent from the list.
                    While (listeDomiciliations.Contains(strNomBanque))
                        strNomBanque = TurboDLL.General.CutString(strNomBase, 65) & i.ToString.PadLeft(3, "0"c)
                        i += 1
                    End While
                End If

                If Not objTableDestinataire Is Nothing Then
                    If objTableDestinataire.Rows.Count > 0 AndAlso objTableDestinataire.Columns.Contains("DOB_AGENCE") Then
                        ' The guard is dropped while the row is written so combo handlers do not
                        ' react to the change, and it is then set back to True whatever its
                        ' earlier value was.
                        blnActiverEventCboSelectChanged = False
                        ' Requires cbosCompte's SelectedIndex to match a row of
                        ' objTableDestinataire, since the row is taken by that index.
                        objTableDestinataire.Rows(CType(cbosCompte, KryptonComboBox).SelectedIndex).Item("DOB_AGENCE") = strNomBanque
                        blnActiverEventCboSelectChanged = True
                    End If

                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' ouvre la fenetre de recherche du code final SEPA
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnListeBanques_Click(sender As Object, e As System.EventArgs) Handles btnListeBanques.Click

        Dim objFrmListeBanques As FormChoixBanque

        ' When a bank country is selected, the chooser opens already limited to that country;
        ' otherwise it lists banks of every country.
        If TurboDLL.General.TransformeCStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, False, True) <> "" Then
            ' recherche banque selon code pays
            objFrmListeBanques = New FormChoixBanque("SCT", CStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue))
        Else
            ' recherche banque
            objFrmListeBanques = New FormChoixBanque("SCT", Nothing)

        End If

        objFrmListeBanques.ShowDialog()
        ' The chooser returns the chosen BIC in its Tag. A Tag of Nothing compares equal to ""
        ' under Visual Basic string rules, so a cancelled dialog skips this block.
        If DirectCast(objFrmListeBanques.Tag, String) <> "" Then


            CType(txtCodeBic, TextEdit).Text = CStr(objFrmListeBanques.Tag)
            ' Reset before the lookup so the id that is kept belongs to the newly chosen BIC, not
            ' to the previous one.
            intIdBanque = -1

            General.GeneralRecupererBanqueInt("SCT", CType(txtCodeBic, TextEdit).Text, objTableCodesBanques, strLibelleBanqueInitial, Nothing, Nothing, Nothing, cboCodePaysBanque, blnMajBanque, _
                                      intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)


            ' When no account is selected, the combo text shows whatever label
            ' strLibelleBanqueInitial holds after the lookup.
            If CType(cbosCompte, KryptonComboBox).SelectedValue Is Nothing Then
                CType(cbosCompte, KryptonComboBox).SelectedText = strLibelleBanqueInitial
            End If


            General.GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)

            'controle i bic iban
            General.GeneralControlerBicIban(lblIBAN, CType(txtCodeBic, TextEdit).Text, RecupererIban(), ErrorProvider1)

            ' Cleared so the label from this lookup is not reused by a later one.
            strLibelleBanqueInitial = Nothing
        End If
        ' ShowDialog does not dispose the form, so it is disposed here on both paths.
        objFrmListeBanques.Dispose()
    End Sub


    ''' <summary>
    ''' controle la zone DE PAYS BANQUE et met le focus sur le champ derreur
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub pnlIban_Leave(sender As Object, e As System.EventArgs) Handles pnlIban.Leave

        ' An empty BIC is derived from the IBAN when the IBAN panel loses focus, so the
        ' consistency check below always has both values.
        If CType(txtCodeBic, TextEdit).Text = "" Then
            CType(txtCodeBic, TextEdit).Text = TurboDLL.General.GetBicFromIban(RecupererIban())
        End If


        General.GeneralControlerBicIban(lblIBAN, CType(txtCodeBic, TextEdit).Text, RecupererIban(), ErrorProvider1)
    End Sub


    ''' <summary>
    ''' lance deffacement des champ en BBAN en fonction
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboCodePaysBanque_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then

            Dim objBase As Control = Me.pnlIbanBban

            ' Reformats and shows the IBAN/BBAN segment boxes for the chosen country, then writes
            ' the country code into the first segment, txtIban1.
            General.GeneralFormaterChampsIbanBban(objBase, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, "")

            objBase = Me.pnlIbanBban
            General.GeneralMontrerChampsIbanBban(objBase, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, 1, "")

            CType(txtIban1, TextEdit).Text = CType(cboCodePaysBanque, KryptonComboBox).SelectedValue

        End If

        ' Index 0 is treated like no selection, so the required-field markers are left untouched
        ' until a real payee country is chosen.
        If CType(cboCodePays, KryptonComboBox).SelectedIndex = -1 Or CType(cboCodePays, KryptonComboBox).SelectedIndex = 0 Then
            Exit Sub
        End If


        ' Both countries "FR": the labels lose the asterisk the form uses for mandatory fields (as
        ' in "Domiciliation*").
        If TurboDLL.General.TransformeCStr(CType(cboCodePays, KryptonComboBox).SelectedValue, False, True) = "FR" And TurboDLL.General.TransformeCStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, False, True) = "FR" Then
            lblPaysBDF.Text = "Pays"

            lblCodeEco.Text = "Code économique"
        Else
            ' Listed country: marked above 50000; other countries: above 12500. For example, 20000
            ' marks the fields only when the bank country is not listed. Below the threshold the
            ' labels keep their current text.
            If InStr(strListePaysUE, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue) > 0 Then
                If txtMontant.getMontantBrutDouble > 50000 Then
                    lblPaysBDF.Text = "Pays" & " " & "*"

                    lblCodeEco.Text = "Code économique" & " " & "*"
                End If
            Else
                If txtMontant.getMontantBrutDouble > 12500 Then
                    lblPaysBDF.Text = "Pays" & " " & "*"

                    lblCodeEco.Text = "Code économique" & " " & "*"
                End If
            End If
        End If

    End Sub

#End Region


#Region "Methodes KeyDown KeyUp pour champs IbanBban"

    ''' <summary>
    ''' Shared KeyDown handler for segments 3 to 9 and two QXBAN boxes; txtIban2 and txtIban10 are
    ''' not in this list.
    ''' </summary>
    Private Sub IbanBban_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIban9.KeyDown, txtIban8.KeyDown, txtIban7.KeyDown, txtIban6.KeyDown, txtIban5.KeyDown, txtIban4.KeyDown, txtIban3.KeyDown, txtQXBANIdentifiantInterneBIC.KeyDown, txtQXBANBIC.KeyDown
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    ''' <summary>
    ''' Shared KeyUp handler for segments 2 to 10 plus txtQXBANBIC and txtQXBANCle.
    ''' </summary>
    Private Sub IbanBban_KeyUp(sender As Object, e As KeyEventArgs) Handles txtIban10.KeyUp, txtIban9.KeyUp, txtIban8.KeyUp, txtIban7.KeyUp, txtIban6.KeyUp, txtIban5.KeyUp, txtIban4.KeyUp, txtIban3.KeyUp, txtIban2.KeyUp, txtQXBANBIC.KeyUp, txtQXBANCle.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

#End Region

#Region "Conctacts : cbo et deffacements des zones "



    Private Sub btnNouveau_Click(sender As Object, e As EventArgs) Handles btnNouveau.Click
        blnEditionManuelleDom = False
        ' Refills the payee combo from the full code table, unfiltered, then unbinds the account
        ' combo by setting its source table to Nothing before the fields are cleared.
        SEPAmailModule.SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")


        objTableDestinataire = Nothing
        CType(cbosCompte, KryptonComboBox).DataSource = objTableDestinataire
        lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
        ViderChamps(True)

        ' Unchecking the filter raises chkFiltre_CheckedChanged, which, when the guard flag is on,
        ' refills the payee combo and clears the fields a second time.
        chkFiltre.Checked = False

        SauvegarderDonnees(False, False)
        CType(cbosCodeDest, KryptonComboBox).Focus()
    End Sub


    Private Sub btnEnrEtNouveau_Click(sender As Object, e As EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets the flag; the save-and-new behaviour that reads it runs elsewhere.
        blnNouveau = True
    End Sub

    ''' <summary>
    ''' Filtrage dropdown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkFiltre_CheckedChanged(sender As Object, e As EventArgs) Handles chkFiltre.CheckedChanged


        ' Ignored while the guard is off, for example while the payee combo is being refilled by
        ' code.
        If blnActiverEventCboSelectChanged Then

            If chkFiltre.Checked Then
                cboFiltre.Visible = True
                CType(cbosCodeDest, KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDownList
                CType(cbosCompte, KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDownList
                ' Turned off before the filter index is set, so cboFiltre_SelectedIndexChanged
                ' does not refill the list a second time; the flag is then passed to
                ' SMRRemplirComboDest.
                blnActiverEventCboSelectChanged = False

                CType(cboFiltre, KryptonComboBox).SelectedIndex = 0
                ' The filtered list is built from objTableDestinataire, and DropDownList style
                ' blocks free text while filtering.
                SEPAmailModule.SMRRemplirComboDest(objTableDestinataire, cbosCodeDest, blnActiverEventCboSelectChanged, chkFiltre.Checked, CType(cboFiltre, KryptonComboBox).SelectedItem)
            Else
                cboFiltre.Visible = False
                CType(cbosCodeDest, KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDown
                CType(cbosCompte, KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDown

                ' Without the filter the list comes from objTableCodesDest, and both combos accept
                ' typed text again.
                SEPAmailModule.SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")

            End If
            ' Fields are cleared after either refill, because the previous selection may no longer
            ' be in the list.
            ViderChamps(True)
        End If

    End Sub

    ''' <summary>
    ''' Filtrage dropdown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboFiltre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFiltre.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            SEPAmailModule.SMRRemplirComboDest(objTableDestinataire, cbosCodeDest, blnActiverEventCboSelectChanged, chkFiltre.Checked, CType(cboFiltre, KryptonComboBox).SelectedItem)
            ViderChamps(True)
        End If
    End Sub

    Private Sub chkDateExecution_CheckedChanged(sender As Object, e As EventArgs) Handles chkDateExecution.CheckedChanged
        ' Unchecked shows the read-only text box; checked shows the date picker.
        If chkDateExecution.Checked = False Then
            txtDateExecution.Visible = True
            dtpDateExecution.Visible = False

        Else
            txtDateExecution.Visible = False
            dtpDateExecution.Visible = True

        End If
        ' Ticking the execution date also ticks expiration when intNbJoursExpiration is above 0.
        ' Unticking it always unticks expiration, whose handler then swaps its own controls back.
        If chkDateExecution.Checked Then
            If intNbJoursExpiration > 0 Then
                chkDateExpiration.Checked = True
            End If
        Else
            chkDateExpiration.Checked = False
        End If
    End Sub


    Private Sub chkDateExpiration_CheckedChanged(sender As Object, e As EventArgs) Handles chkDateExpiration.CheckedChanged
        If chkDateExpiration.Checked = False Then
            txtDateExpiration.Visible = True
            dtpDateExpiration.Visible = False

        Else
            txtDateExpiration.Visible = False
            dtpDateExpiration.Visible = True

        End If
    End Sub

    Private Sub loadDomiciliations(ByVal intIdDest As Integer)
        ' Always replaced by a new list, so a payee with no rows leaves an empty list rather than
        ' Nothing, and calculerDomiciliation then accepts any name.
        listeDomiciliations = New List(Of String)
        ' Récupérer la liste des domiciliations par pays
        Dim dtDomiciliations As DataTable
        Dim strRequete As String = "SELECT DOB_AGENCE FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & intIdDest
        dtDomiciliations = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, -1, Nothing, Nothing)
        If Not IsNothing(dtDomiciliations) AndAlso dtDomiciliations.Rows.Count > 0 Then
            For Each drDomicil As DataRow In dtDomiciliations.Rows
                ' Each DOB_AGENCE value becomes one entry; duplicates in the table are kept as
                ' they are.
                listeDomiciliations.Add(drDomicil("DOB_AGENCE"))
            Next
        End If
    End Sub


#End Region
    Private Sub cboCodePays_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

        ' Applies the same country and amount rule for the required-field markers as the
        ' bank-country handler.
        If CType(cboCodePays, KryptonComboBox).SelectedIndex = -1 Or CType(cboCodePays, KryptonComboBox).SelectedIndex = 0 Then
            Exit Sub
        End If

        If TurboDLL.General.TransformeCStr(CType(cboCodePays, KryptonComboBox).SelectedValue, False, True) = "FR" And TurboDLL.General.TransformeCStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, False, True) = "FR" Then
            lblPaysBDF.Text = "Pays"

            lblCodeEco.Text = "Code économique"
        Else
            If InStr(strListePaysUE, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue) > 0 Then
                If txtMontant.getMontantBrutDouble > 50000 Then
                    lblPaysBDF.Text = "Pays " & "*"
                    lblCodeEco.Text = "Code économique " & "*"
                End If
            Else
                If txtMontant.getMontantBrutDouble > 12500 Then
                    lblPaysBDF.Text = "Pays " & "*"
                    lblCodeEco.Text = "Code économique " & "*"
                End If
            End If
        End If

    End Sub

    Private Sub txtMontant_Leave(sender As Object, e As EventArgs) Handles txtMontant.Leave
        Dim strTest As String

        strTest = txtMontant.getTextbox.Text
        Dim strResultat As String = ""

    End Sub

    ''' <summary>
    ''' Runs when txtMontant's parent changes, reapplying the country and amount rule for the
    ''' required-field markers.
    ''' </summary>
    Private Sub txtMontant_Load(sender As Object, e As EventArgs) Handles txtMontant.ParentChanged
        If CType(cboCodePays, KryptonComboBox).SelectedIndex = -1 Or CType(cboCodePays, KryptonComboBox).SelectedIndex = 0 Then
            Exit Sub
        End If

        If TurboDLL.General.TransformeCStr(CType(cboCodePays, KryptonComboBox).SelectedValue, False, True) = "FR" And TurboDLL.General.TransformeCStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, False, True) = "FR" Then
            lblPaysBDF.Text = "Pays"

            lblCodeEco.Text = "Code économique"
        Else
            If InStr(strListePaysUE, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue) > 0 Then
                If txtMontant.getMontantBrutDouble > 50000 Then
                    lblPaysBDF.Text = "Pays" & " " & "*"
                    lblCodeEco.Text = "Code économique" & " " & "*"
                End If
            Else
                If txtMontant.getMontantBrutDouble > 12500 Then
                    lblPaysBDF.Text = "Pays" & " " & "*"
                    lblCodeEco.Text = "Code économique" & " " & "*"
                End If
            End If
        End If
    End Sub


#Region "Lecteur"

    Private Sub cbLecteur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLecteur.SelectedIndexChanged

        ' Skips changes made while the drive combo is being set from code, see
        ' LoadCurrentPathLetter.
        If blnChargement Then
            Exit Sub
        End If

        ' The selected drive's Valeur becomes the current path, and the file list is reloaded from
        ' it; with no selection the path is set to Nothing.
        TextEditCurrentPath.Text = If(cbLecteur.SelectedItem IsNot Nothing, TurboDLL.General.TransformeCStr(DirectCast(cbLecteur.SelectedItem, LectureEtRaccourci).Valeur, False, True), Nothing)

        strCurrentPath = TextEditCurrentPath.Text
        LoadCurrentPath(False)
    End Sub

    ''' <summary>
    ''' Selects in the drive combo the drive of strCurrentPath, holding blnChargement True so the
    ''' selection does not trigger a reload.
    ''' </summary>
    Private Sub LoadCurrentPathLetter()
        blnChargement = True

        If strCurrentPath.StartsWith("\\") = False Then
            Dim strlettre As String

            Try
                ' Keeps everything up to and including the first backslash: "C:\Docs\a.pdf" gives
                ' "C:\". UNC paths starting with "\\" are skipped.
                strlettre = strCurrentPath.Substring(0, strCurrentPath.IndexOf("\") + 1)

                ' Any exception from extracting or selecting the drive is ignored, and the drive
                ' combo keeps its previous selection.
                cbLecteur.SelectedItem = New LectureEtRaccourci(strlettre, strlettre)
            Catch ex As Exception
            End Try

        End If

        ' Cleared on every exit, which lets cbLecteur_SelectedIndexChanged react to user
        ' selections from then on.
        blnChargement = False
    End Sub

#End Region


    ''' <summary>
    ''' Saves or removes the attachment of the current request and returns True on success. Any
    ''' exception returns False, with its message placed in strMessage.
    ''' </summary>
    Private Function EnregistrerPieceJointe(ByRef strMessage As String) As Boolean

        Try

            Dim strHashRapide As String = Nothing

            If blnIsPieceJointeModifiee Then
                ' Quand on saisit un règlement, ajout aussi de la pièce jointe quand on importe le pdf
                If Not TurboDLL.General.IsEmpty(strSelectedFile, True) AndAlso Path.GetDirectoryName(strSelectedFile).ToLower <> (My.Application.Info.DirectoryPath & "\temp").ToLower Then

                    ' Modif du 10/10/2018 : problème de suppression de pièce jointe, déplacement de la ligne drPieceJointe = Nothing (de plus bas)
                    drPieceJointe = Nothing
                    lblType_Value.Text = "PDF (obligatoire)"
                    lblTaille_Value.Text = ""
                    sbSupprimer.Visible = False
                    sbVisualiser.Visible = False
                    lblMsg.Text = "Veuillez sélectionner une pièce jointe"
                    peImagePJ.Image = My.Resources.ajouter_mandat_demat
                    lblMsg.Visible = True
                    peImagePJ.Visible = True
                    WebBrowserVisu.Visible = False

                    ' The quick hash is computed before the branch below and is passed along with
                    ' the file to AjoutPieceJointe.
                    strHashRapide = TurboDLL.GestionDesFichiers.CalculHashRapideFichier(strSelectedFile, "")

                    ' With drPieceJointe cleared just above, an existing file goes on to be added,
                    ' and a missing file returns True with nothing written.
                    If drPieceJointe Is Nothing AndAlso File.Exists(strSelectedFile) Then
                        'Ajout pj
                    ElseIf drPieceJointe IsNot Nothing AndAlso TurboDLL.General.TransformeCStr(drPieceJointe.Item("NOM_FICHIER"), False, True) = strSelectedFile Then
                        'pas de modif
                        Return True
                    ElseIf Not File.Exists(strSelectedFile) Then
                        'pas de modif
                        Return True
                    Else
                        'modif 
                        If drPieceJointe IsNot Nothing Then
                            SEPAmailModule.SMRSupprimerPieceJointe(CStr(drPieceJointe("ID")))
                        End If

                    End If


                    ' Only the file name, not the full path, is sent. A Nothing EditValue on
                    ' either editor throws here, and the Catch turns that into False.
                    Dim strIdPiece As String = AjoutPieceJointe(Convert.ToBase64String(btFile),
                        System.IO.Path.GetFileName(strSelectedFile),
                        strHashRapide,
                        cbLecteur.EditValue.ToString,
                        TextEditCurrentPath.EditValue.ToString)

                    ' An id of Nothing or one starting with "-1" is treated as failure: an alert
                    ' is shown and the request's attachment link is cleared.
                    If strIdPiece Is Nothing OrElse strIdPiece.StartsWith("-1") Then

                        Alerte1.AlerteAfficherMessage(89703, "", "", "")

                        ' Target row is intIdVir unless it is empty, or it is -1 while
                        ' intDREAModifier is set; for example, intIdVir -1 with intDREAModifier 42
                        ' updates DRE_NUM 42.
                        Dim intIdPieceJointe As Integer = intIdVir
                        If TurboDLL.General.IsEmpty(intIdPieceJointe, True) OrElse (intIdPieceJointe = -1 AndAlso intDREAModifier <> -1) Then
                            intIdPieceJointe = intDREAModifier
                        End If

                        TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE DEMANDE_REGLEMENT SET ID_PIECE_JOINTE = NULL WHERE DRE_NUM = " & CStr(intIdPieceJointe), TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing)

                        ' The failure has already been shown to the user, so the method still
                        ' reports success to its caller.
                        Return True

                    Else

                        Dim intIdPieceJointe As Integer = intIdVir
                        If TurboDLL.General.IsEmpty(intIdPieceJointe, True) OrElse (intIdPieceJointe = -1 AndAlso intDREAModifier <> -1) Then
                            intIdPieceJointe = intDREAModifier
                        End If

                        ' Single quotes in the returned id are doubled so the value stays inside
                        ' the SQL string literal.
                        TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE DEMANDE_REGLEMENT SET ID_PIECE_JOINTE = '" & Replace(strIdPiece, "'", "''") & "' WHERE DRE_NUM = " & CStr(intIdPieceJointe), TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing)

                    End If

                Else
                    'pj supprimer

                    'suppression piece

                    If drPieceJointe IsNot Nothing Then
                        ' Removal path: any loaded attachment record is deleted, then the
                        ' request's link is set to NULL using the same row-id rule.
                        SEPAmailModule.SMRSupprimerPieceJointe(CStr(drPieceJointe("ID")))
                    End If

                    Dim intIdPieceJointe As Integer = intIdVir
                    If TurboDLL.General.IsEmpty(intIdPieceJointe, True) OrElse (intIdPieceJointe = -1 AndAlso intDREAModifier <> -1) Then
                        intIdPieceJointe = intDREAModifier
                    End If

                    TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE DEMANDE_REGLEMENT SET ID_PIECE_JOINTE = NULL WHERE DRE_NUM = " & CStr(intIdPieceJointe), TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing)
                End If
            End If

            ' Also reached when blnIsPieceJointeModifiee is False, so an unchanged attachment
            ' counts as a successful save.
            Return True

        Catch ex As Exception
            strMessage = ex.Message
            Return False
        End Try


    End Function

End Class
