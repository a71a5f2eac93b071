' Event handlers for the account form. They look up banks by BIC or RIB digits, drive the
' fees-account and debited-bank combos, switch the debited account between IBAN, BBAN and free
' entry, move focus between RIB/IBAN segment boxes, and keep service checkboxes, required-field
' labels and the generated file name consistent. The handlers share flags.
' blnActiverEventCboSelectChanged gates the selection and format handlers and is lowered while
' code fills fields. Each SelectedIndexChanged lowers blnActiverEventCboLeave, so the following
' Leave does not clear fields that were just filled. blnMajBanqueDebiter decides whether leaving
' the debited-bank combo may clear its fields.
Imports TurboDLL
Imports ControlUtil

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click

        ' The chosen BIC comes back through the dialog's Tag. When the user picks nothing, Tag
        ' stays Nothing, and VB compares Nothing as equal to "", so the block is skipped.
        Dim objFormCodeRna As New FormChoixBanque("FR", "FR")
        objFormCodeRna.ShowDialog()
        If DirectCast(objFormCodeRna.Tag, String) <> "" Then
            Me.txtCodeBIC.Text = CStr(objFormCodeRna.Tag)
            ' The bank lookup runs on the new BIC before the BIC check, so txtCodeBIC already
            ' holds the chosen code when both General calls read it.
            General.GeneralRecupererBanqueInt("FR", Me.txtCodeBIC.Text, objTableBanque, Me.strLibelleBanqueInitial, Nothing, Nothing, Nothing, Nothing, True, 0, Me.blnActiverEventCboSelectChanged, False, Nothing, Me.txtSiege)
            General.GeneralTestCodeBic("FR", Me.txtCodeBIC, Me.ErrorProvider1)
            ' Set after the lookup and the BIC check, so this agency value derived from the BIC is
            ' what remains in txtNomBanque.
            Me.txtNomBanque.Text = TurboDLL.General.GetAgenceFromCodeBic(Me.txtCodeBIC.Text)
            ' Cleared only after both General calls have received the previous value by reference.
            Me.strLibelleBanqueInitial = vbNullString
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after Tag has been read.
        objFormCodeRna.Dispose()

        ' Select is called only when the box is visible, since a hidden control cannot take focus.
        If Me.txtNomBanque.Visible Then
            Me.txtNomBanque.Select()
        End If

    End Sub

    Private Sub cbosCompteFrais_SelectedIndexChanged(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles cbosCompteFrais.SelectedIndexChanged

        If Me.blnActiverEventCboSelectChanged = True Then

            ' Prevents the Leave that follows a selection from clearing the fields just filled or
            ' emptied.
            Me.blnActiverEventCboLeave = False

            ' With three items (two accounts plus the last "new" entry), index 2 clears the
            ' fields, while 0 or 1 fills from that row. Index -1, as when nothing is selected,
            ' also clears. With a single item, Count >= 2 fails, so index 0 goes to
            ' RemplirChampsCompteFrais(0).
            If (Me.cbosCompteFrais.Items.Count >= 2 And Me.cbosCompteFrais.SelectedIndex = Me.cbosCompteFrais.Items.Count - 1) _
                Or Me.cbosCompteFrais.SelectedIndex = -1 Then

                'Cas ou l'utilisateur selectionne 'Nouveau' dans la liste déroulante
                Me.ViderChampsCompteFrais(True)

            Else

                'Cas ou l'utilisateur selectionne l'item d'un combo
                Me.RemplirChampsCompteFrais(Me.cbosCompteFrais.SelectedIndex)

            End If

        End If

    End Sub

    Private Sub cbosCompteFrais_leave(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles cbosCompteFrais.Leave

        ' Runs only when no selection has happened since the flag was last raised. The flag is
        ' lowered at once, so a second Leave does nothing.
        If Me.blnActiverEventCboLeave = True Then

            Me.blnActiverEventCboLeave = False

            ' Empty text or the literal new-entry caption clears with True. Any other typed text
            ' clears with False.
            If Me.cbosCompteFrais.Text = "" Or Me.cbosCompteFrais.Text = "Nouveau....." Then
                Me.ViderChampsCompteFrais(True)
            Else
                Me.ViderChampsCompteFrais(False)

            End If

        End If

    End Sub

    Private Sub cbosBanqueDebiter_SelectedIndexChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles cbosBanqueDebiter.SelectedIndexChanged

        If Me.blnActiverEventCboSelectChanged Then

            Me.blnActiverEventCboLeave = False

            ' Uses the same index rule as the fees-account combo: the last item when there are at
            ' least two, or no selection, means a new bank.
            If (Me.cbosBanqueDebiter.Items.Count >= 2 And Me.cbosBanqueDebiter.SelectedIndex = Me.cbosBanqueDebiter.Items.Count - 1) _
            Or Me.cbosBanqueDebiter.SelectedIndex = -1 Then

                'Cas ou l'utilisateur selectionne 'Nouveau' dans la liste déroulante
                Me.ViderChampsBanqueDebiter(True)

            Else

                'Cas ou l'utilisateur selectionne l'item d'un combo
                Me.RemplirChampsBanqueDebiter(Me.cbosBanqueDebiter.SelectedIndex)

            End If

            'Place le curseur en fin de saisie pour pouvoir continuer à taper librement une nouvelle banque
            If Me.cbosBanqueDebiter.Focused Then
                Me.cbosBanqueDebiter.SelectionStart = Me.cbosBanqueDebiter.Text.Length
            End If

        End If

    End Sub

    Private Sub cbosBanqueDebiter_leave(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles cbosBanqueDebiter.Leave

        If Me.blnActiverEventCboLeave = True Then

            Me.blnActiverEventCboLeave = False

            ' Empty text clears only when blnMajBanqueDebiter is set. The new-entry caption always
            ' clears with True.
            If Me.cbosBanqueDebiter.Text = "" Or Me.cbosBanqueDebiter.Text = "Nouveau....." Then
                If Me.cbosBanqueDebiter.Text = "" Then
                    If Not Me.blnMajBanqueDebiter Then Exit Sub
                End If
                Me.ViderChampsBanqueDebiter(True)
            Else
                'Pour eviter effacer le libellé banque débiteur si on est sur un DR bic non valide
                If Me.blnMajBanqueDebiter Then Me.ViderChampsBanqueDebiter(False)
            End If

        End If

    End Sub

    Private Sub txtCodeBicDebiter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeBicDebiter.Leave

        ' Runs on every exit from the BIC box. The lookup gets the country combo and
        ' blnMajBanqueDebiter, then GeneralTestCodeBic reports the result of the check through
        ' ErrorProvider1. The twelfth argument is True here but False after a pick from the list.
        General.GeneralRecupererBanqueInt("INT", Me.txtCodeBicDebiter.Text, objTableBanqueDebiter, Me.strLibelleBanqueDebiterInitial, Nothing, Nothing, Nothing, Me.cboCodePaysDebiter, Me.blnMajBanqueDebiter, 0, Me.blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        General.GeneralTestCodeBic("INT", Me.txtCodeBicDebiter, Me.ErrorProvider1)

    End Sub

    Private Sub btnListeBanquesDebiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListeBanquesDebiter.Click

        Dim objFormCodeRna As FormChoixBanque
        ' The selected country is passed to the dialog only when it converts to a non-empty
        ' string. Otherwise the dialog gets Nothing for the country.
        If TurboDLL.General.TransformeCStr(Me.cboCodePaysDebiter.SelectedValue, False, True) <> "" Then
            objFormCodeRna = New FormChoixBanque("INT", Me.cboCodePaysDebiter.SelectedValue)
        Else
            objFormCodeRna = New FormChoixBanque("INT", Nothing)
        End If

        objFormCodeRna.ShowDialog()
        If DirectCast(objFormCodeRna.Tag, String) <> "" Then

            'Le choix de la banque porte uniquement sur la 1ere page d'identification
            Me.txtCodeBicDebiter.Text = CStr(objFormCodeRna.Tag)
            General.GeneralRecupererBanqueInt("INT", Me.txtCodeBicDebiter.Text, objTableBanqueDebiter, Me.strLibelleBanqueDebiterInitial, Nothing, Nothing, Nothing, Me.cboCodePaysDebiter, Me.blnMajBanqueDebiter, 0, Me.blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            General.GeneralTestCodeBic("INT", Me.txtCodeBicDebiter, Me.ErrorProvider1)

            Me.strLibelleBanqueDebiterInitial = vbNullString

        End If
        objFormCodeRna.Dispose()

        ' Focus returns to the debited-bank combo whether or not a bank was chosen.
        Me.cbosBanqueDebiter.Select()

    End Sub

    Private Sub cboCodePaysDebiter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysDebiter.SelectedIndexChanged

        ' Ignored while code is filling the form, so loading a country does not re-run the format
        ' conversion.
        If Me.blnActiverEventCboSelectChanged Then

            If Me.radIBANDebiter.Checked = True Then
                ' In this branch radBBANDebiter is unchecked, so both IIf expressions give 1. In
                ' the BBAN branch both give 2, and "VIDE" replaces the country. When Libre is
                ' checked, no call is made.
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(Me.radBBANDebiter.Checked = True, 2, IIf(Me.radIBANDebiter.Checked = True, 1, 0))), CInt(IIf(Me.radBBANDebiter.Checked = True, 2, IIf(Me.radIBANDebiter.Checked = True, 1, 0))), Me.cboCodePaysDebiter.SelectedValue, "Debiter")
            ElseIf Me.radBBANDebiter.Checked = True Then
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(Me.radBBANDebiter.Checked = True, 2, IIf(Me.radIBANDebiter.Checked = True, 1, 0))), CInt(IIf(Me.radBBANDebiter.Checked = True, 2, IIf(Me.radIBANDebiter.Checked = True, 1, 0))), "VIDE", "Debiter")
            End If

        End If

    End Sub

    Private Sub radBBANDebiter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBBANDebiter.CheckedChanged

        ' This handler is wired only to radBBANDebiter, so it fires when BBAN becomes checked or
        ' unchecked.
        If Me.blnActiverEventCboSelectChanged Then

            'Affiche Rib/Iban
            If Me.radIBANDebiter.Checked = True Then
                ' radBBANDebiter is unchecked here, so the arguments are 2 then 1. The BBAN branch
                ' gives 1 then 2, and the Libre branch gives 2 then 0. These match the codes used
                ' for the country change: 1 for IBAN and 2 for BBAN.
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(Me.radBBANDebiter.Checked = True, 1, 2)), CInt(IIf(Me.radBBANDebiter.Checked = True, 2, 1)), Me.cboCodePaysDebiter.SelectedValue, "Debiter")

            ElseIf Me.radBBANDebiter.Checked = True Then
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(Me.radBBANDebiter.Checked = True, 1, 2)), CInt(IIf(Me.radBBANDebiter.Checked = True, 2, 1)), "VIDE", "Debiter")
            ElseIf Me.radLibreDebiter.Checked = True Then
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(Me.radLibreDebiter.Checked = True, 2, 0)), CInt(IIf(Me.radLibreDebiter.Checked = True, 0, 2)), "VIDE", "Debiter")

            End If

        End If

        'Gestion Label Iban/Bic obligatoires avec support swift
        If Me.chkSwift.Checked Then
            ' The label update runs even when the selection flag is low. With chkSwift checked,
            ' the asterisk follows the checked format. Otherwise no format is marked.
            If Me.radIBANDebiter.Checked Then
                Me.radIBANDebiter.Text = "IBAN*"
                Me.radBBANDebiter.Text = "BBAN"
                Me.radLibreDebiter.Text = "Libre"
            ElseIf Me.radBBANDebiter.Checked Then
                Me.radBBANDebiter.Text = "BBAN*"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre"
            Else
                Me.radBBANDebiter.Text = "BBAN"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre*"
            End If
        Else
            Me.radBBANDebiter.Text = "BBAN"
            Me.radIBANDebiter.Text = "IBAN"
            Me.radLibreDebiter.Text = "Libre"
        End If

    End Sub

    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRib3.KeyDown, txtnumRib2.KeyDown, txtnumRib4.KeyDown, txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIbanFrais8.KeyDown, txtIbanFrais7.KeyDown, txtIbanFrais6.KeyDown, txtIbanFrais5.KeyDown, txtIbanFrais3.KeyDown, txtIbanFrais4.KeyDown, txtIbanDebiter9.KeyDown, txtIbanDebiter8.KeyDown, txtIbanDebiter7.KeyDown, txtBbanDebiter3.KeyDown, txtBbanDebiter4.KeyDown, txtIbanDebiter10.KeyDown, txtBbanDebiter2.KeyDown, txtIbanDebiter6.KeyDown, txtIbanDebiter5.KeyDown, txtIbanDebiter4.KeyDown, txtIbanDebiter3.KeyDown, txtQXBANBIC.KeyDown, txtQXBANIdentifiantInterneBIC.KeyDown
        ' One handler serves every listed segment box. The KeyDown and KeyUp lists differ:
        ' txtnumRib1 and txtIban2 appear only under KeyUp, and txtIban8 only under KeyDown.
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub


    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRib3.KeyUp, txtnumRib1.KeyUp, txtnumRib2.KeyUp, txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIbanFrais7.KeyUp, txtIbanFrais6.KeyUp, txtIbanFrais5.KeyUp, txtIbanFrais4.KeyUp, txtIbanFrais3.KeyUp, txtIbanFrais2.KeyUp, txtIbanDebiter9.KeyUp, txtIbanDebiter8.KeyUp, txtIbanDebiter7.KeyUp, txtBbanDebiter1.KeyUp, txtBbanDebiter3.KeyUp, txtIbanDebiter10.KeyUp, txtBbanDebiter2.KeyUp, txtIbanDebiter6.KeyUp, txtIbanDebiter5.KeyUp, txtIbanDebiter4.KeyUp, txtBbanDebiter4.KeyUp, txtIbanDebiter3.KeyUp, txtIbanDebiter2.KeyUp, txtQXBANCle.KeyUp, txtQXBANBIC.KeyUp
        ' Forward moves between segment boxes are handled on key release, and backward moves on
        ' key press.
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub txtnumRib1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnumRib1.Leave
        ' Lowered so that filling the bank fields below does not trigger the combo selection
        ' handlers. It is raised again at the end of the method.
        Me.blnActiverEventCboSelectChanged = False
        ' When the lookup returns True, the head office, fax and BIC boxes are reset, then
        ' refilled from the first row of objTableBanque. A DBNull column leaves its box empty.
        If General.GeneralRecupererBanqueFR(Me.txtnumRib1.Text, Me.txtNomBanque, objTableBanque, strRib1Initial, False) Then
            Me.txtSiege.ResetText()
            Me.txtnumFax.ResetText()
            Me.txtCodeBIC.ResetText()
            ' An empty table makes Rows(0) throw. The exception is swallowed, so the three boxes
            ' simply stay empty.
            Try
                Dim iIndex As Integer = 0
                Dim objRow As DataRow = objTableBanque.Rows(iIndex)
                If Not objRow Is Nothing Then
                    If Not objRow("DOS_SIEGE") Is DBNull.Value Then Me.txtSiege.Text = objRow("DOS_SIEGE")
                    If Not objRow("DOS_NUMFAX") Is DBNull.Value Then Me.txtnumFax.Text = objRow("DOS_NUMFAX")
                    If Not objRow("DOS_BIC") Is DBNull.Value Then Me.txtCodeBIC.Text = objRow("DOS_BIC")
                End If
            Catch ex As Exception

            End Try
        End If
        Me.blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Also handles txtnumRib1.Leave, so leaving that box runs both this handler and
    ''' txtnumRib1_Leave.
    ''' </summary>
    Private Sub txtnumRib1_2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnumRib2.Leave, txtnumRib1.Leave
        ' The same two codes feed two lookups: the agency label with -1, and the account title
        ' with 20.
        General.GeneralRecupererAgence(Me.txtnumRib1.Text, Me.txtnumRib2.Text, Me.txtAgence, Me.strLibelleAgenceInitial, -1)
        General.GeneralRecupererAgence(Me.txtnumRib1.Text, Me.txtnumRib2.Text, Me.txtIntitule, Me.strLibelleCompteInitial, 20)
    End Sub

    Private Sub chkPortefeuille_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPortefeuille.CheckedChanged

        ' Checking portfolio enables chkAcc and ticks it. Unchecking disables chkAcc but leaves
        ' its checked state as it was.
        If chkPortefeuille.Checked = True Then
            Me.txtPortefeuille.Enabled = True
            Me.chkAcc.Enabled = True
            Me.chkAcc.Checked = True
        Else
            Me.txtPortefeuille.Enabled = False
            Me.txtPortefeuille.ResetText()
            Me.chkAcc.Enabled = False
        End If

        ' The file name is generated only when it is empty, the title is filled and portfolio is
        ' the only service checked. A second service checked later does not regenerate it.
        If Me.txtNomFichier.Text = "" And Me.txtIntitule.Text <> "" And Me.chkPortefeuille.Checked = True _
        And Me.chkReleve.Checked = False And Me.chkVirEur.Checked = False And Me.chkVirements.Checked = False _
        And Me.chkPrelevements.Checked = False And Me.chkVirInt.Checked = False And Me.chkSwift.Checked = False _
        And Me.chkSCT.Checked = False And Me.chkSDD.Checked = False AndAlso Me.chkSDD_B2B.Checked = False Then
            UpdateNomFichier()
        End If

        ' Nine services make the file name required. chkReleve is not among them.
        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
        Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Or Me.chkSwift.Checked Or Me.chkSCT.Checked _
        Or Me.chkSDD.Checked OrElse Me.chkSDD_B2B.Checked Then
            Me.lblNomFichier.Text = "Nom de fichier *"
        Else
            Me.lblNomFichier.Text = "Nom de fichier"
        End If

        ' Only five services make the head office required.
        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
        Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Then
            Me.lblSiege.Text = "Siège social *"
        Else
            Me.lblSiege.Text = "Siège social"
        End If

    End Sub

    Private Sub chkVirements_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVirements.CheckedChanged

        ' Unchecking disables the field and also erases its content.
        If chkVirements.Checked = True Then
            Me.txtVirements.Enabled = True
        Else
            Me.txtVirements.Enabled = False
            Me.txtVirements.ResetText()
        End If

        If Me.txtNomFichier.Text = "" And Me.txtIntitule.Text <> "" And Me.chkVirements.Checked = True _
        And Me.chkReleve.Checked = False And Me.chkVirEur.Checked = False And Me.chkPortefeuille.Checked = False _
        And Me.chkPrelevements.Checked = False And Me.chkVirInt.Checked = False And Me.chkSwift.Checked = False _
        And Me.chkSCT.Checked = False And Me.chkSDD.Checked = False AndAlso Me.chkSDD_B2B.Checked = False Then
            UpdateNomFichier()
        End If

        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
                Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Or Me.chkSwift.Checked Or Me.chkSCT.Checked Or Me.chkSDD.Checked _
                OrElse Me.chkSDD_B2B.Checked Then
            Me.lblNomFichier.Text = "Nom de fichier *"
        Else
            Me.lblNomFichier.Text = "Nom de fichier"
        End If

        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
        Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Then
            Me.lblSiege.Text = "Siège social *"
        Else
            Me.lblSiege.Text = "Siège social"
        End If

    End Sub

    Private Sub chkPrelevements_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrelevements.CheckedChanged

        ' Unchecking disables the field and also erases its content.
        If chkPrelevements.Checked = True Then
            Me.txtPrelevements.Enabled = True
        Else
            Me.txtPrelevements.Enabled = False
            Me.txtPrelevements.ResetText()
        End If

        If Me.txtNomFichier.Text = "" And Me.txtIntitule.Text <> "" And Me.chkPrelevements.Checked = True _
        And Me.chkReleve.Checked = False And Me.chkVirEur.Checked = False And Me.chkPortefeuille.Checked = False _
        And Me.chkVirements.Checked = False And Me.chkVirInt.Checked = False And Me.chkSwift.Checked = False _
        And Me.chkSCT.Checked = False And Me.chkSDD.Checked = False AndAlso Me.chkSDD_B2B.Checked = False Then
            UpdateNomFichier()
        End If

        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
        Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Or Me.chkSwift.Checked Or Me.chkSCT.Checked _
        Or Me.chkSDD.Checked Or Me.chkSDD_B2B.Checked Then
            Me.lblNomFichier.Text = "Nom de fichier *"
        Else
            Me.lblNomFichier.Text = "Nom de fichier"
        End If

        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
        Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Then
            Me.lblSiege.Text = "Siège social *"
        Else
            Me.lblSiege.Text = "Siège social"
        End If

        ' The issuer number is marked required only by prélèvements.
        If Me.chkPrelevements.Checked = True Then
            Me.lblNumEmetteur3.Text = "N° émetteur *"
        Else
            Me.lblNumEmetteur3.Text = "N° émetteur"
        End If


    End Sub

    Private Sub chkVirEur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVirEur.CheckedChanged

        ' The remittance and flow options follow this box. Disabling them leaves their checked
        ' state untouched.
        If chkVirEur.Checked = True Then
            Me.txtVirEur.Enabled = True
            Me.chkRemiseExecution.Enabled = True
            Me.chkFluxNxBP.Enabled = True
        Else
            Me.txtVirEur.Enabled = False
            Me.txtVirEur.ResetText()
            Me.chkRemiseExecution.Enabled = False
            Me.chkFluxNxBP.Enabled = False
        End If

        Me.CheckAffichageNumeroCompte(False)

        ' blnVerrueNBP copies chkFluxNxBP only while chkVirEur or chkVirInt is checked. If both
        ' are unchecked, it is False even when chkFluxNxBP is still checked but disabled.
        If Me.chkVirEur.Checked = False AndAlso Me.chkVirInt.Checked = False Then
            Me.blnVerrueNBP = False
        Else
            Me.blnVerrueNBP = Me.chkFluxNxBP.Checked
        End If

        If Me.txtNomFichier.Text = "" And Me.txtIntitule.Text <> "" And Me.chkVirEur.Checked = True _
        And Me.chkReleve.Checked = False And Me.chkVirements.Checked = False And Me.chkPortefeuille.Checked = False _
        And Me.chkPrelevements.Checked = False And Me.chkVirInt.Checked = False And Me.chkSwift.Checked = False _
        And Me.chkSCT.Checked = False And Me.chkSDD.Checked = False And Me.chkSDD_B2B.Checked = False Then
            UpdateNomFichier()
        End If

        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
        Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Or Me.chkSwift.Checked Or Me.chkSCT.Checked _
        Or Me.chkSDD.Checked Or Me.chkSDD_B2B.Checked Then
            Me.lblNomFichier.Text = "Nom de fichier *"
        Else
            Me.lblNomFichier.Text = "Nom de fichier"
        End If

        If Me.chkPrelevements.Checked Or Me.chkVirements.Checked Or Me.chkPortefeuille.Checked _
        Or Me.chkVirEur.Checked Or Me.chkVirInt.Checked Then
            Me.lblSiege.Text = "Siège social *"
        Else
            Me.lblSiege.Text = "Siège social"
        End If

        ' Any of these seven services, including chkSMR, switches the label to IBAN and makes the
        ' BIC required. Otherwise the RIB label is shown and the BIC is optional.
        If Me.chkVirEur.Checked Or Me.chkVirInt.Checked Or Me.chkSwift.Checked Or Me.chkSCT.Checked Or Me.chkSDD.Checked Or Me.chkSDD_B2B.Checked Or Me.chkSMR.Checked Then
            Me.lblRib.Text = "IBAN (EUR) *"
            Me.Label2.Text = "Code BIC *"
        Else
            Me.lblRib.Text = "RIB (EUR) *"
            Me.Label2.Text = "Code BIC"
        End If

    End Sub

    Private Sub chkReleve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReleve.CheckedChanged

        ' Unlike the other services, unchecking releve disables the overdraft amount without
        ' erasing it.
        If chkReleve.Checked = True Then
            Me.txtMontantDecouvert.Enabled = True
        Else
            Me.txtMontantDecouvert.Enabled = False
        End If

        ' The file name is generated only when releve is the only service checked, the name is
        ' empty and the title is filled.
        If Me.txtNomFichier.Text = "" And Me.txtIntitule.Text <> "" And Me.chkReleve.Checked = True _
        And Me.chkVirInt.Checked = False And Me.chkVirements.Checked = False And Me.chkPortefeuille.Checked = False _
        And Me.chkPrelevements.Checked = False And Me.chkVirEur.Checked = False And Me.chkSwift.Checked = False _
        And Me.chkSCT.Checked = False And Me.chkSDD.Checked = False And Me.chkSDD_B2B.Checked = False Then
            UpdateNomFichier()
        End If

    End Sub

    Private Sub UpdateNomFichier()
        ' Does nothing while the form is loading, so loaded data is not overwritten by a generated
        ' name.
        If Not isChargementForm Then
            ' The global selected company takes priority. The LookUpEditSociete text is used only
            ' when that global is empty.
            If TurboDLL.General.IsEmpty(TurboDLL.General.gstrSocieteSelectionne, True) = False Then
                ' CutString is applied before spaces are replaced, so the replacement does not
                ' change the length. For example, "SOC1" and "Compte principal" become
                ' "SOC1_Compte_principal".
                Me.txtNomFichier.Text = TurboDLL.General.CutString(TurboDLL.General.gstrSocieteSelectionne & "_" & Me.txtIntitule.Text, 45).Replace(" ", "_") 'replace espace par _ -> pas d'espace ds nom fichier
            Else
                Me.txtNomFichier.Text = TurboDLL.General.CutString(Me.LookUpEditSociete.Text & "_" & Me.txtIntitule.Text, 45).Replace(" ", "_")
            End If
        End If
    End Sub

End Class
