' Handles the filter, date, button and field events of the form. A shared flag,
' blnActiverEventCboSelectChanged, makes the combo handlers return at once, so changes the code
' makes itself do not refill the list twice. Turning the filter on or off, changing the filter
' choice, or starting a new entry refills the destination-code combo through
' PrelevementsRemplirComboDest and then clears the fields. The RIB, postal-code and city boxes
' pass what was typed to shared helpers that move focus or fill in related fields.
Imports TurboDLL.General
Imports TurboDLL.Securites
Imports ControlUtil
Imports System.Data.OleDb

Imports Microsoft.Win32

Partial Public Class FormPrelevement
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub chkFiltre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltre.CheckedChanged
        ' When the flag is off, a programmatic change of the checkbox, such as the reset in
        ' btnNouveau_Click, does nothing here.
        If blnActiverEventCboSelectChanged = False Then Exit Sub

        If chkFiltre.Checked = True Then
            cboFiltre.Visible = True
            ' With the filter on, both combos become DropDownList so only listed entries can be
            ' picked. Turning it off restores DropDown, where text can be typed.
            CType(Me.cbosCodeDest, ComponentFactory.Krypton.Toolkit.KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDownList
            CType(cbosCompte, ComponentFactory.Krypton.Toolkit.KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDownList
            ' Clearing the flag before setting SelectedIndex to 0 makes
            ' cboFiltre_SelectedIndexChanged return at once. The combo is then filled only once,
            ' on the next line, with the first filter item.
            blnActiverEventCboSelectChanged = False
            cboFiltre.SelectedIndex = 0
            PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, chkFiltre.Checked, CType(cboFiltre.SelectedItem, String))
        Else
            cboFiltre.Visible = False
            CType(Me.cbosCodeDest, ComponentFactory.Krypton.Toolkit.KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDown
            CType(cbosCompte, ComponentFactory.Krypton.Toolkit.KryptonComboBox).DropDownStyle = ComboBoxStyle.DropDown
            ' Passing False with an empty filter reloads the full, unfiltered list.
            PrelevementsRemplirComboDest(objTableCodesDest, Me.cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
        End If
        ' Runs after either branch so no values from the previous selection remain.
        ViderChamps(True)
    End Sub

    Private Sub cboFiltre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltre.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = False Then Exit Sub

        PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, chkFiltre.Checked, CType(cboFiltre.SelectedItem, String))
        ViderChamps(True)
    End Sub

    Private Sub chkDateExecution_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateExecution.CheckedChanged
        ' Exactly one of the two date controls is visible: the text box when unchecked, the picker
        ' when checked.
        If chkDateExecution.Checked = False Then
            txtDateExecution.Visible = True
            dtpDateExecution.Visible = False
        Else
            txtDateExecution.Visible = False
            dtpDateExecution.Visible = True
        End If

    End Sub

    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
        objTableDestinataire = Nothing
        ' Setting DataSource to Nothing empties the account combo, since the destination table has
        ' just been cleared.
        CType(cbosCompte, ComponentFactory.Krypton.Toolkit.KryptonComboBox).DataSource = objTableDestinataire
        lblCompte.Text = Traduire("Domiciliation*")

        ViderChamps(True)
        chkFiltre.Checked = False
        SauvegarderDonnees(False)
        CType(cbosCodeDest, ComponentFactory.Krypton.Toolkit.KryptonComboBox).Focus()
    End Sub


    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only raises blnNouveau; this handler saves nothing.
        blnNouveau = True
    End Sub


    ''' <summary>
    ''' Moving back is wired to fields 2–4 and moving forward to fields 1–3, so the first field has
    ''' no previous field and the last has no next one.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib4.KeyDown, txtnumRib2.KeyDown, txtRib3.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib1.KeyUp, txtRib3.KeyUp, txtnumRib2.KeyUp
        ' Gérer la sélection du champ suivant
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumRib1.Leave, txtnumRib2.Leave
        Dim strBanque As String = txtnumRib1.Text
        Dim strAgence As String = txtnumRib2.Text

        ' Runs when either the bank or the branch box is left, so the lookup uses both values as
        ' they stand at that moment.
        GeneralRecupererBanqueAgence(strBanque, strAgence, objTableDestinataire, "DOD_AGENCE", strLibelleCompteInitial, Me.cbosCompte, blnMajRIB, blnActiverEventCboSelectChanged, Nothing)
    End Sub

    Private Sub txtnumCodePostal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumCodePostal.Leave
        Dim strCp As String = txtnumCodePostal.Text
        GeneralRecuperVilleEtAfficherListe(strCp, Me.cboVilles, Me.txtVille, strCodePostalInitial, Me)
    End Sub


    Private Sub cboVilles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVilles.Leave
        ' Copies the chosen city into txtVille when the combo loses focus.
        txtVille.Text = cboVilles.Text
    End Sub


End Class
