' Handles keyboard and help events for a transfer-entry form. Enter is turned into Tab so that it
' moves focus. F8 toggles the couleurVerr background on the focused field, or on a whole group of
' related fields, through a first-match chain of checks that mostly end the handler. Other keys
' pressed in a combo control set blnActiverEventCboLeave, and KeyPress clears it again for the
' Ctrl+C character, which works because KeyDown runs before KeyPress. The help handler picks a
' create or modify topic from intIdBenef before passing the event on to the main form.
Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarations "

#End Region

#Region " Code "

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim myControlDet As Control
        ' Selcolor starts as Color.Empty, and couleurDefaut is never assigned, so every use of it
        ' below sets Color.Empty, which makes a WinForms control take its parent's background
        ' again.
        Dim Selcolor, couleurDefaut As Color

        ' Enter and Return are not F8, so they also reach the Else branch at the end, which is why
        ' that branch excludes them itself.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If

        If e.KeyCode = Keys.F8 Then
            myControlDet = General.subActiveControl1(Me)
            Select Case myControlDet.GetType().Name
                Case "CheckBox", "CheckEdit", "DateEdit"
                    Selcolor = Nothing
            End Select

            ' This is the toggle rule: a control already painted couleurVerr leaves Selcolor
            ' empty, and any other colour makes Selcolor couleurVerr.
            If Not Equals(myControlDet.BackColor, couleurVerr) Then
                Selcolor = couleurVerr
            End If

            ' This case does not exit, so after the check box is painted the chain goes on with
            ' the checks below.
            If Me.ActiveControl.Name = "chkDeviseCompteDebiter" Then
                chkDeviseCompteDebiter.BackColor = Selcolor
            End If

            ' The date check box and its picker share one toggle, decided by myControlDet's
            ' colour, and both the panel and the check box are painted.
            If Me.ActiveControl.Name = "chkDateExecution" OrElse myControlDet.Name = "dtpDateExecution" Then
                pnlDateExecution.BackColor = Selcolor
                chkDateExecution.BackColor = Selcolor
                Exit Sub
            End If

            If Me.ActiveControl.Name = "radIBAN" OrElse Me.ActiveControl.Name = "radBBAN" Then
                radBBAN.BackColor = Selcolor
                radIBAN.BackColor = Selcolor
                Exit Sub
            End If

            If myControlDet.Name = "chkDateAchat" OrElse myControlDet.Name = "dtpDateAchat" Then
                pnlDateAchat.BackColor = Selcolor
                Exit Sub
            End If

            If Me.ActiveControl.Name = "chkCodePaysBDF" OrElse myControlDet.Name = "cboPaysBDF" Then
                ' Here the toggle is decided by chkCodePaysBDF's own colour rather than the
                ' focused control's, so the check box and the combo stay in step whichever of the
                ' two has focus.
                If Equals(chkCodePaysBDF.BackColor, couleurVerr) Then
                    chkCodePaysBDF.BackColor = couleurDefaut
                    cboPaysBDF.BackColor = couleurDefaut
                Else
                    chkCodePaysBDF.BackColor = couleurVerr
                    cboPaysBDF.BackColor = couleurVerr
                End If
                Exit Sub
            End If

            ' For this control type the colour goes to the inner text box returned by getTextbox,
            ' and that box's own colour decides the toggle.
            If myControlDet.GetType().Name = "TextboxMontantEq" Then
                If Equals(txtMontant.getTextbox.BackColor, couleurVerr) Then
                    txtMontant.getTextbox.BackColor = couleurDefaut
                Else
                    txtMontant.getTextbox.BackColor = couleurVerr
                End If
                Exit Sub
            End If

            If myControlDet.Name = "txtMotif1" OrElse myControlDet.Name = "txtMotif2" OrElse _
               myControlDet.Name = "txtMotif3" OrElse myControlDet.Name = "txtMotif4" Then
                ' Worked case: F8 on txtMotif2 while it is couleurVerr leaves Selcolor empty and
                ' clears all four boxes, and a second F8 paints all four couleurVerr.
                txtMotif1.BackColor = Selcolor
                txtMotif2.BackColor = Selcolor
                txtMotif3.BackColor = Selcolor
                txtMotif4.BackColor = Selcolor
                Exit Sub
            End If

            If Me.ActiveControl.Name = "radAchatDevise" OrElse Me.ActiveControl.Name = "radAchatDevise2" Then
                radAchatDevise.BackColor = Selcolor
                radAchatDevise2.BackColor = Selcolor

                ' myControlDet's colour is read after the two radio buttons were just repainted,
                ' so when it is one of them, txtRefContrat, pnlDateAchat and txtCoursChange follow
                ' the new state.
                If Equals(myControlDet.BackColor, couleurVerr) Then
                    If Not Equals(myControlDet.BackColor, couleurVerr) Then Selcolor = Nothing
                    txtRefContrat.BackColor = Selcolor
                    pnlDateAchat.BackColor = Selcolor
                    txtCoursChange.BackColor = Selcolor
                Else
                    If Not Equals(myControlDet.BackColor, couleurVerr) Then Selcolor = Nothing
                    txtRefContrat.BackColor = Selcolor
                    pnlDateAchat.BackColor = Selcolor
                    txtCoursChange.BackColor = Selcolor
                End If
                Exit Sub
            End If

            If Me.ActiveControl.Name = "chkBanqueInterm" Then
                chkBanqueInterm.BackColor = Selcolor
                ' When myControlDet is the check box just repainted, the combo follows its new
                ' colour; otherwise the combo is cleared unless myControlDet is couleurVerr.
                If Not Equals(myControlDet.BackColor, couleurVerr) Then Selcolor = Nothing
                cbosBanqueInterm.BackColor = Selcolor
                Exit Sub
            End If

            ' A focused chkBanqueInterm has already exited above, so this block runs only for
            ' cbosBanqueInterm. When the combo ends up uncoloured, the check box gets
            ' Color.Transparent instead of Color.Empty.
            If Me.ActiveControl.Name = "chkBanqueInterm" OrElse myControlDet.Name = "cbosBanqueInterm" Then
                cbosBanqueInterm.BackColor = Selcolor
                If Not Equals(myControlDet.BackColor, couleurVerr) Then Selcolor = Color.Transparent
                chkBanqueInterm.BackColor = Selcolor
                Exit Sub
            End If

            ' Any of these three combos toggles the whole beneficiary, account and bank block
            ' together, including every BBAN and IBAN segment box.
            If myControlDet.Name = "cbosCodeBenef" OrElse myControlDet.Name = "cbosCompte" OrElse myControlDet.Name = "cbosBanque" Then
                cbosCodeBenef.BackColor = Selcolor
                txtRaisonSociale.BackColor = Selcolor
                txtAdresse1.BackColor = Selcolor
                txtAdresse2.BackColor = Selcolor
                txtAdresse3.BackColor = Selcolor
                txtnumTelephone.BackColor = Selcolor
                cboCodePays.BackColor = Selcolor
                txtIdentification.BackColor = Selcolor
                cbosCompte.BackColor = Selcolor

                ' The radio buttons follow the colour just given to cbosCodeBenef, so they are set
                ' or cleared together with the rest of the block.
                If Equals(cbosCodeBenef.BackColor, couleurVerr) Then
                    radBBAN.BackColor = couleurVerr
                    radIBAN.BackColor = couleurVerr
                Else
                    radBBAN.BackColor = couleurDefaut
                    radIBAN.BackColor = couleurDefaut
                End If
                txtBban0.BackColor = Selcolor
                txtBban1.BackColor = Selcolor
                txtBban2.BackColor = Selcolor
                txtBban3.BackColor = Selcolor
                txtBban4.BackColor = Selcolor
                txtIban2.BackColor = Selcolor
                txtIban3.BackColor = Selcolor
                txtIban4.BackColor = Selcolor
                txtIban5.BackColor = Selcolor
                txtIban6.BackColor = Selcolor
                txtIban7.BackColor = Selcolor
                txtIban8.BackColor = Selcolor
                txtIban9.BackColor = Selcolor
                txtIban10.BackColor = Selcolor

                cbosBanque.BackColor = Selcolor
                txtCodeBic.BackColor = Selcolor
                cboCodePaysBanque.BackColor = Selcolor
                txtAdresseBanque1.BackColor = Selcolor
                txtAdresseBanque2.BackColor = Selcolor
                txtAdresseBanque3.BackColor = Selcolor
                Exit Sub
            End If

            ' Check boxes, buttons and these named fields keep their colour when no group above
            ' has claimed them.
            If myControlDet.Name = "txtCodeBenef" OrElse _
               myControlDet.GetType().Name = "CheckBox" OrElse _
               myControlDet.GetType().Name = "CheckEdit" OrElse _
               myControlDet.GetType().Name = "SimpleButton" OrElse _
               myControlDet.Name = "cboOption1" OrElse _
               myControlDet.Name = "cboOption2" OrElse _
               myControlDet.Name = "cboOption3" Then
                Exit Sub
            End If
            ' Any other control toggles only its own background.
            myControlDet.BackColor = Selcolor
        Else
            ' The base-type name test matches only classes derived directly from a type named
            ' ComboBox; a plain ComboBox derives from ListControl and is not matched.
            If Not e.KeyCode = Keys.Enter AndAlso _
             Not e.KeyCode = Keys.Return AndAlso _
             Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Keys.Cancel has the value 3, the character typed by Ctrl+C. KeyDown has already set the
        ' flag for the C key, so this clears it again and copying from a combo is not recorded.
        If Asc(e.KeyChar) = Keys.Cancel Then
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then blnActiverEventCboLeave = False
        End If
    End Sub

    Private Sub FormVirementInternational_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' An intIdBenef of -1 selects the "#Creer" topic and any other value selects "#Modifier";
        ' these help parameters are set before the event is passed to the main form's handler.
        If intIdBenef = -1 Then
            AideMajParametres(gstrNoeudSelectionne, "#Creer", "")
        Else
            AideMajParametres(gstrNoeudSelectionne, "#Modifier", "")
        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

#End Region

End Class
