' Lets the user define how a text value is built, in one of three ways: a predefined choice, a
' fixed text, or a character range taken from a named field. The three check boxes turn on their
' own editors, and checking the predefined or fixed-text box unchecks the others. When the dialog
' closes with OK, the closing handler builds a TurboDLL.General.RegleCreationCI from whichever
' mode is checked, and callers read it through RegleCreee. The start and end spin editors keep
' each other in range and refresh the character-count label, using a shared flag so that neither
' handler reacts to a change made by the other.
Imports TurboDLL

Public Class FormCreationRegleMandatCI
    ''' <summary>
    ''' Stays Nothing unless the form closes with OK and a mode is checked, so a caller reading
    ''' RegleCreee gets Nothing after a cancel or when no box is checked.
    ''' </summary>
    Private rgCreation As TurboDLL.General.RegleCreationCI = Nothing

    ''' <summary>
    ''' Set to False while one spin handler writes the other spin editor, so that editor's
    ''' EditValueChanging handler exits at once instead of adjusting back.
    ''' </summary>
    Private blnActiverEvenement As Boolean = True
    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = IconeSuiteEntreprise
        GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormCreationRegleMandat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyClass.FormClosing
        ' Any result other than OK leaves rgCreation unchanged. The boxes are tested in this
        ' order, so if more than one is checked, the first one tested wins.
        If MyClass.DialogResult = Windows.Forms.DialogResult.OK Then
            If cePredefini.Checked Then
                ' The combo's SelectedIndex is cast straight to the enum, so the item order in
                ' ComboBoxEditText must match the enum's values.
                rgCreation = New TurboDLL.General.RegleCreationCI(CType(ComboBoxEditText.SelectedIndex, TurboDLL.General.RegleCreationCI.SelectionPredefinieCI))
            ElseIf ceTexteFixe.Checked Then
                If TextEditFixe.Text.Length = 0 Then
                    Alerte1.AlerteAfficherMessage(897732, "", "", "")
                    ' Cancelling the close keeps the dialog open after the message, so the user
                    ' can type a text instead of getting no rule.
                    e.Cancel = True
                    Exit Sub
                Else
                    rgCreation = New TurboDLL.General.RegleCreationCI(TextEditFixe.Text)
                End If
            ElseIf ceSelection.Checked Then
                ' The rule takes the field name plus the start and end positions, parsed from the
                ' spin editors' current values.
                rgCreation = New TurboDLL.General.RegleCreationCI(ComboBoxEditEnregistrement.EditValue.ToString, Integer.Parse(SpinEdit1.EditValue.ToString), Integer.Parse(SpinEdit2.EditValue.ToString))
            End If
        End If

    End Sub

    Private Sub ceTexteFixe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceTexteFixe.CheckedChanged
        ' Checking this box unchecks the other two, and their own handlers then disable or hide
        ' their editors. Unchecking it touches nothing else.
        TextEditFixe.Enabled = ceTexteFixe.Checked
        If ceTexteFixe.Checked Then
            cePredefini.Checked = False
            ceSelection.Checked = False
        End If
    End Sub


    Private Sub cePredefini_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cePredefini.CheckedChanged
        ' Works like the fixed-text handler: checking this box clears the other two modes.
        ComboBoxEditText.Enabled = cePredefini.Checked
        If cePredefini.Checked Then
            ceTexteFixe.Checked = False
            ceSelection.Checked = False
        End If
    End Sub


    Public ReadOnly Property RegleCreee() As TurboDLL.General.RegleCreationCI
        Get
            Return rgCreation
        End Get
    End Property

    Private Sub ceSelection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceSelection.CheckedChanged
        ' Unlike the other two handlers, this one does not uncheck the other boxes. It only shows
        ' or hides the range controls.
        ComboBoxEditEnregistrement.Enabled = ceSelection.Checked
        If ceSelection.Checked Then
            ' Defaulting to "Code" fires EditValueChanged, which loads that field's start and end
            ' defaults into the spin editors.
            ComboBoxEditEnregistrement.EditValue = "Code"
        Else
            ComboBoxEditEnregistrement.Text = ""
        End If
        LabelControl1.Visible = ceSelection.Checked
        LabelControl2.Visible = ceSelection.Checked
        LabelControl3.Visible = ceSelection.Checked
        SpinEdit1.Visible = ceSelection.Checked
        SpinEdit2.Visible = ceSelection.Checked
    End Sub

    ''' <summary>
    ''' For each known field, the start is reset to 1, the end is capped with MaxValue, and a
    ''' default end is set. For example, "Code Postal" gives start 1 and end 5, which selects 5
    ''' characters. A value that is not listed leaves the spin editors as they were.
    ''' </summary>
    Private Sub ComboBoxEditEnregistrement_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEditEnregistrement.EditValueChanged
        Select Case ComboBoxEditEnregistrement.EditValue.ToString
            Case "Code"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 24
                SpinEdit2.EditValue = 10
            Case "Raison Sociale"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 24
                SpinEdit2.EditValue = 10
            Case "Adresse"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 32
                SpinEdit2.EditValue = 10
            Case "Complément d'adresse"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 32
                SpinEdit2.EditValue = 10
            Case "Code Postal"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 5
                SpinEdit2.EditValue = 5
            Case "Ville"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 27
                SpinEdit2.EditValue = 10
            Case "Téléphone"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 20
                SpinEdit2.EditValue = 10
            Case "E-Mail"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 35
                SpinEdit2.EditValue = 10
            Case "Intitulé du groupe"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 10
                SpinEdit2.EditValue = 10
            Case "Référence du groupe"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 12
                SpinEdit2.EditValue = 10
            Case "Identifiant"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 35
                SpinEdit2.EditValue = 10
            Case "Libellé du groupe"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 31
                SpinEdit2.EditValue = 10
            Case "Domiciliation"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 24
                SpinEdit2.EditValue = 10
            Case "Code Banque"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 5
                SpinEdit2.EditValue = 5
            Case "Code Guichet"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 5
                SpinEdit2.EditValue = 5
            Case "Numéro de Compte"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 11
                SpinEdit2.EditValue = 11
            Case "Clé RIB"
                SpinEdit1.EditValue = 1
                SpinEdit2.Properties.MaxValue = 2
                SpinEdit2.EditValue = 2
        End Select
    End Sub

    ''' <summary>
    ''' Handles a change to the start position. If the new start is past the current end, the end is
    ''' moved up to the start, so exactly one character is selected. Otherwise the count is end -
    ''' start + 1; for example, start 3 and end 10 give 8.
    ''' </summary>
    Private Sub SpinEdit1_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles SpinEdit1.EditValueChanging
        If blnActiverEvenement = False Then
            Exit Sub
        End If
        Dim intValeurMin As Integer = -1
        Dim intValeurMax As Integer = -1
        If (Integer.TryParse(e.NewValue, intValeurMin)) = False Then
            Exit Sub
        End If
        If (Integer.TryParse(SpinEdit2.EditValue, intValeurMax)) = False Then
            Exit Sub
        End If
        If intValeurMin > intValeurMax Then
            ' The flag is cleared so that SpinEdit2's handler ignores this write.
            blnActiverEvenement = False
            SpinEdit2.EditValue = intValeurMin
            LabelControl3.Text = Traduire("1 caractère sélectionné")
            blnActiverEvenement = True
        Else
            Dim intResultatNb As Integer = (intValeurMax - intValeurMin) + 1
            LabelControl3.Text = intResultatNb & " " & Traduire("caractère(s) sélectionné(s)")
        End If
    End Sub

    ''' <summary>
    ''' Here intValeurMin holds the new end and intValeurMax holds the current start. If the new end
    ''' falls below the start, the start is pulled down to match it, so one character is selected.
    ''' Otherwise the count is end - start + 1; for example, end 10 and start 1 give 10.
    ''' </summary>
    Private Sub SpinEdit2_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles SpinEdit2.EditValueChanging
        If blnActiverEvenement = False Then
            Exit Sub
        End If
        Dim intValeurMin As Integer = -1
        Dim intValeurMax As Integer = -1
        Dim strChaine As String = e.NewValue.ToString.Replace(".", "")
        If (Integer.TryParse(strChaine, intValeurMin)) = False Then
            Exit Sub
        End If
        If (Integer.TryParse(SpinEdit1.EditValue, intValeurMax)) = False Then
            Exit Sub
        End If
        If intValeurMin < intValeurMax Then
            ' The flag is cleared so that SpinEdit1's handler ignores this write.
            blnActiverEvenement = False
            SpinEdit1.EditValue = e.NewValue
            LabelControl3.Text = Traduire("1 caractère sélectionné")
            blnActiverEvenement = True
        Else
            Dim intResultatNb As Integer = (intValeurMin - intValeurMax) + 1
            LabelControl3.Text = intResultatNb & " " & Traduire("caractère(s) sélectionné(s)")
        End If
    End Sub

End Class
