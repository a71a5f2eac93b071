' Event handlers for the operation form. They keep the size list in step with the chosen direction
' (RETOUR or ALLER), and call majSensOperation and majTailleOperation when the direction or size
' changes. They also turn the parameter card text box into a fixed 80-column overwrite editor,
' with a 1-based column counter in txtnumCompteur. Shared fields such as strTailleOperation,
' intLongTextSelectionne, blnCopierActive and blnCollerActive carry state from one event to the
' next. For the card, KeyPress runs before KeyUp and sets the copy and paste flags that KeyUp
' reads. Other handlers show or hide fields for the chosen options and the selected tab page.
Imports TurboDLL.General
Imports DevExpress.XtraBars
Imports ControlUtil
Imports System.Windows.Forms
Imports DevExpress.XtraGauges
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaration des variables"
#End Region

#Region "Evenement"

#Region "Sens de l'opération"
    ''' <summary>
    ''' Each direction rebuilds the size list and picks its first size as the default. It also
    ''' enables the path button and points the file name at a different base folder. BeginUpdate and
    ''' EndUpdate stop the list from redrawing while it is cleared and refilled. For an operation
    ''' whose intIdOperation is -1, the two update routines run right after the default size is set.
    ''' </summary>
    Private Sub cboSensOperation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Test si l'utilisateur a choisi RETOUR
        cboTailleOperation.BeginUpdate()
        If cboSensOperation.Text = "RETOUR" Then
            cboTailleOperation.Items.Clear()
            cboTailleOperation.Items.Add("120")
            cboTailleOperation.Items.Add("240")
            cboTailleOperation.Text = "120"
            btnCheminRemises.Enabled = True
            ' Mise à jour du sens et de la taille de l'opération
            If intIdOperation = -1 Then
                majSensOperation()
                majTailleOperation()
            End If
            txtNomFichier.Text = gstrCheminAFB + "\"
        ElseIf cboSensOperation.Text = "ALLER" Then
            cboTailleOperation.Items.Clear()
            cboTailleOperation.Items.Add("160")
            cboTailleOperation.Items.Add("240")
            cboTailleOperation.Items.Add("320")
            cboTailleOperation.Items.Add("750")
            cboTailleOperation.Text = "160"
            btnCheminRemises.Enabled = True
            ' Mise à jour du sens et de la taille de l'opération
            If intIdOperation = -1 Then
                majSensOperation()
                majTailleOperation()
            End If
            txtNomFichier.Text = gstrCheminRemises + "\"
        Else
            cboTailleOperation.Items.Clear()
            cboTailleOperation.SelectedIndex = -1
            cboTailleOperation.ResetText()
            btnCheminRemises.Enabled = False
        End If
        cboTailleOperation.EndUpdate()

    End Sub
#End Region

    ''' <summary>
    ''' In Visual Basic, comparing a string with Nothing is also true for an empty string. So the
    ''' update runs only when a size was stored before and the new text differs from it. For
    ''' example, going from "160" to "320" triggers it, but going from "" to "160" does not.
    ''' </summary>
    Private Sub cboTailleOperation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTailleOperation.SelectedIndexChanged
        If Not ((strTailleOperation = Nothing) _
            OrElse (strTailleOperation = cboTailleOperation.Text)) Then
            majSensOperation()
            majTailleOperation()
        End If

        ' Stores the size so the next selection or Leave event can compare against it.
        strTailleOperation = cboTailleOperation.Text

        ' Test si le sens a été modifié
        ' Si oui on met à jour l'opération
        If blnActiverEventCboSelectChanged = True _
                AndAlso intIdOperation = -1 _
                AndAlso strStrSensOperation <> TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT"), False, True) Then
            majSensOperation()
            majTailleOperation()
        End If

        cboTailleOperation.Focus()
    End Sub

    ''' <summary>
    ''' Uses the same size comparison as SelectedIndexChanged but does not store the new size. An
    ''' existing operation (intIdOperation not -1) with a non-empty size is also updated on leaving,
    ''' when blnActiverEventCboSelectChanged is set.
    ''' </summary>
    Private Sub cboTailleOperation_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTailleOperation.Leave
        If Not ((strTailleOperation = Nothing) _
            OrElse (strTailleOperation = cboTailleOperation.Text)) Then
            majSensOperation()
            majTailleOperation()
        End If

        If blnActiverEventCboSelectChanged _
            AndAlso cboTailleOperation.Text <> "" _
            AndAlso intIdOperation <> -1 Then
            majSensOperation()
            majTailleOperation()
        End If
    End Sub

#Region "CarteParametrage"
    Private Sub txtCarteParametre_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCarteParametre.MouseDown

        ' Shows the 1-based column under the click and selects that one character. A click at
        ' index 0 shows "1".
        txtnumCompteur.Text = txtCarteParametre.SelectionStart + 1
        txtCarteParametre.SelectionLength = 1
    End Sub

    Private Sub txtCarteParametre_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCarteParametre.MouseUp
        ' Remembers how many characters the drag selected, for the deletion step in KeyUp.
        intLongTextSelectionne = txtCarteParametre.SelectionLength
    End Sub

    Private Sub txtCarteParametre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCarteParametre.KeyUp
        Dim intpositionText As Integer
        Dim strChaineCaracteres As String

        txtnumCompteur.Text = txtCarteParametre.SelectionStart + 1

        strChaineCaracteres = txtCarteParametre.Text
        intpositionText = txtCarteParametre.SelectionStart
        intLongTextSelectionne = txtCarteParametre.SelectionLength

        ' The key has already moved the caret. Right or Down selects the character at the new
        ' position.
        If e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
            If intpositionText < 81 Then
                txtCarteParametre.SelectionStart = intpositionText
                txtCarteParametre.SelectionLength = 1
                intLongTextSelectionne = txtCarteParametre.SelectionLength
                txtnumCompteur.Text = txtCarteParametre.SelectionStart + 1
                Exit Sub
            End If
        End If

        ' Left or Up selects the character before the caret. With SelectionStart at 5, index 4 is
        ' selected and the counter shows 5.
        If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up Then
            If intpositionText > 0 Then
                txtCarteParametre.SelectionStart = intpositionText - 1
                txtCarteParametre.SelectionLength = 1
                intLongTextSelectionne = txtCarteParametre.SelectionLength
                txtnumCompteur.Text = txtCarteParametre.SelectionStart + 1
                Exit Sub
            End If
        End If

        ' At the start of the line, Left or Up keeps the first character selected.
        If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up Then
            If intpositionText <= 0 Then
                txtCarteParametre.SelectionStart = 0
                txtCarteParametre.SelectionLength = 1
                intLongTextSelectionne = txtCarteParametre.SelectionLength
                txtnumCompteur.Text = txtCarteParametre.SelectionStart + 1
                Exit Sub
            End If
        End If

        ' Supprime les caractères sélectionnés
        If blnCopierActive Or blnCollerActive Then
        Else
            If intLongTextSelectionne > 1 AndAlso strChaineCaracteres.Length <> 0 Then
                ' Removes one less than the selection length, capped at 80 minus the position. At
                ' position 10 with 5 selected, 4 characters go. At position 78 with 5 selected,
                ' the cap allows only 2.
                strChaineCaracteres = strChaineCaracteres.Remove(intpositionText, CInt(IIf((intLongTextSelectionne - 1 > 80 - intpositionText), 80 - intpositionText, intLongTextSelectionne - 1)))
            End If
        End If

        ' Ajouter des espaces pour compléter la chaine

        If strChaineCaracteres.Length < 80 Then
            Dim intNbEspace As Integer
            intNbEspace = strChaineCaracteres.Length
            strChaineCaracteres = strChaineCaracteres & Space(80 - intNbEspace)
            txtCarteParametre.Text = strChaineCaracteres
            txtCarteParametre.SelectionStart = intpositionText
        End If

        ' After any action except copy, the selection is reduced to the one character at the
        ' caret.
        If blnCopierActive Then
        Else
            txtCarteParametre.SelectionLength = 1
            intLongTextSelectionne = txtCarteParametre.SelectionLength
        End If
    End Sub

    Private Sub txtCarteParametre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCarteParametre.KeyPress
        Dim intAsciiCode As Integer
        Dim intpositionText As Integer
        Dim strChaineCaracteres As String
        intAsciiCode = Asc(e.KeyChar)

        ' The flags are cleared on every key so that only Ctrl+A, Ctrl+C or Ctrl+V sets them for
        ' the KeyUp that follows.
        blnCopierActive = False
        blnCollerActive = False

        ' Character code 39 (the apostrophe) is never accepted. The keystroke is marked handled.
        If intAsciiCode <> 39 Then

            'CtrlA
            If intAsciiCode = 1 Then 'Sélectionner tout
                ' Selects the whole 80-column card. The copy flag keeps KeyUp from deleting the
                ' selection or shrinking it.
                txtCarteParametre.SelectionStart = 0
                txtCarteParametre.SelectionLength = 80
                intLongTextSelectionne = txtCarteParametre.SelectionLength
                blnCopierActive = True


            ElseIf intAsciiCode = 3 Then 'CtrlC 
                blnCopierActive = True

            ElseIf intAsciiCode = 22 Then 'CtrlV
                blnCollerActive = True
                Dim iData As IDataObject = Clipboard.GetDataObject()
                If iData.GetDataPresent(DataFormats.Text) = True Then
                    Dim strValeurRetournee As String
                    strValeurRetournee = CStr(iData.GetData(DataFormats.Text))
                    ' Selects as many characters as the clipboard text holds, so the default paste
                    ' replaces them one for one and the card keeps its length.
                    txtCarteParametre.SelectionLength = strValeurRetournee.Length
                    intLongTextSelectionne = txtCarteParametre.SelectionLength
                End If


            Else
                txtnumCompteur.Text = txtCarteParametre.SelectionStart + 1
                ' Overwrite mode starts here: the character at the caret is removed, then the
                ' default handling inserts the typed one. On "ABC" with the caret at 1, typing X
                ' gives "AC", then "AXC".
                txtCarteParametre.SelectionLength = 0

                strChaineCaracteres = txtCarteParametre.Text
                intpositionText = txtCarteParametre.SelectionStart


                If intpositionText < 80 Then
                    'Supprimer la valeur actuelle
                    If strChaineCaracteres.Length <> 0 Then
                        strChaineCaracteres = strChaineCaracteres.Remove(intpositionText, 1)
                    End If
                    txtCarteParametre.Text = strChaineCaracteres
                    txtCarteParametre.SelectionStart = intpositionText

                Else
                    ' At column 80 or beyond, the keystroke is dropped and the caret stays on
                    ' column 80.
                    txtCarteParametre.SelectionStart = 80
                    txtCarteParametre.SelectionLength = 1
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtCarteParametre_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCarteParametre.Leave
        ' The column counter only has meaning while the card has focus.
        txtnumCompteur.ResetText()
    End Sub
#End Region


#Region "cbo Taille d'opération"
    Private Sub cboTailleOperation_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTailleOperation.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Setting DialogResult closes the form with Cancel when it is shown as a dialog.
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub
#End Region

#Region "Trames"
    Private Sub radioTrameOui_CheckedChanged(sender As Object, e As EventArgs) Handles radioTrameOui.CheckedChanged
        ' The rank label and field are visible only when the "Oui" option is checked.
        If radioTrameOui.Checked = True Then
            lblRang.Visible = True
            txtnumRang.Visible = True
        Else
            lblRang.Visible = False
            txtnumRang.Visible = False
        End If
    End Sub
#End Region

#Region "Horaires"

    Private Sub radioHoraireOui_CheckedChanged(sender As Object, e As EventArgs) Handles radioHoraireOui.CheckedChanged
        ' The start and end labels and time pickers are visible only when the "Oui" option is
        ' checked.
        If radioHoraireOui.Checked = True Then
            lblDebut.Visible = True
            lblFin.Visible = True
            dtmDebut.Visible = True
            dtmFin.Visible = True
        Else
            lblDebut.Visible = False
            lblFin.Visible = False
            dtmDebut.Visible = False
            dtmFin.Visible = False
        End If
    End Sub

#End Region

#End Region

#Region "Redimensionner la form"
    Private Sub RedimensionnerForm()
        Dim intHauteurNonVisible As Integer = 0

        ' Matches on the Text of the selected tab page. "XTPAucun" hides the bank-operation group
        ' and the direction combo, and the other four names show them. Any other text leaves their
        ' visibility unchanged.
        Select Case XTCOperation.SelectedTabPage.Text
            Case "XTPAucun"
                intHauteurNonVisible = 0
                gbxOperationBancaire.Visible = False
                cboSensOperation.Visible = False
            Case "XTPEBICS"
                gbxOperationBancaire.Visible = True
                cboSensOperation.Visible = True
                intHauteurNonVisible = 250
            Case "XTPETEBAC3"
                gbxOperationBancaire.Visible = True
                cboSensOperation.Visible = True
                intHauteurNonVisible = 140
            Case "XTPFTP"
                gbxOperationBancaire.Visible = True
                cboSensOperation.Visible = True
                intHauteurNonVisible = 140
            Case "XTPSWIFTNet"
                gbxOperationBancaire.Visible = True
                cboSensOperation.Visible = True
                intHauteurNonVisible = 220
        End Select
    End Sub

#End Region

End Class
