''' <summary>
''' Dialog that builds one TurboDLL.General.RegleCreation in one of three modes: a choice from a
''' predefined list, a fixed text, or a character range given by start and end spin boxes. The range
''' can be typed or filled from a list of named fields. Check-box handlers keep the three modes
''' exclusive, enable only the active mode's inputs and keep paired options opposite. Each input
''' change ends in CheckOkValide, which enables the save button only when the active mode has enough
''' data. The rule is built in FormClosing on an OK close, and callers read it through RegleCreee
''' afterwards.
''' </summary>
Public Class FormCreationRegleMandat

#Region " Variables "

    ''' <summary>
    ''' Result of the dialog; it stays Nothing until a close with DialogResult OK builds it in
    ''' FormClosing.
    ''' </summary>
    Dim rgCreation As TurboDLL.General.RegleCreation = Nothing

#End Region

#Region " Fonctions "

  Public Sub New()

    ' Cet appel est requis par le concepteur.
    InitializeComponent()
    ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().


    'Icone SuiteEntreprise en haut à gauche de la fenetre 
    Me.Icon = General.IconeSuiteEntreprise

    ' Must follow InitializeComponent so that the child controls reached through Me already exist.
    TurboDLL.General.GeneralRechercherControlATraduire(Me)
  End Sub

  Private Sub FormCreationRegleMandat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    ' Building happens only on an OK close; any other close leaves rgCreation as it was.
    If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

      If Me.cePredefini.Checked Then

        ' SelectedIndex is cast straight to the SelectionPredefinie enum, so the list items must
        ' stay in the same order as the enum values.
        Dim selection As TurboDLL.General.RegleCreation.SelectionPredefinie = CType(Me.ComboBoxEditText.SelectedIndex, TurboDLL.General.RegleCreation.SelectionPredefinie)
        rgCreation = New TurboDLL.General.RegleCreation(selection)

      ElseIf Me.ceTexteFixe.Checked Then

        rgCreation = New TurboDLL.General.RegleCreation(Me.TextEditFixe.Text)

      ElseIf Me.ceSelection.Checked Then

        ' Range mode passes start, end and the fixed-size flag. The last argument is 6 when the
        ' first item of ComboBoxEditEnregistrement is selected, and 7 for any other index,
        ' including -1 when nothing is selected.
        rgCreation = New TurboDLL.General.RegleCreation(CInt(Me.SpinEditDe.EditValue), CInt(Me.SpinEditA.EditValue), Me.ceTailleFixe.Checked, If(Me.ComboBoxEditEnregistrement.SelectedIndex = 0, 6, 7))

      End If
    End If
  End Sub

#End Region

#Region " Evenements "

    ''' <summary>
    ''' Keeps start ≤ end by pushing the end up: with De=13 and A=5, A becomes 13, which also raises
    ''' SpinEditA_EditValueChanged.
    ''' </summary>
    Private Sub SpinEditDe_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpinEditDe.EditValueChanged

        If CInt(Me.SpinEditDe.EditValue) > CInt(Me.SpinEditA.EditValue) Then
            Me.SpinEditA.EditValue = CInt(Me.SpinEditDe.EditValue)
        End If

        ' A change made while the field list has focus comes from
        ' ComboBoxEditSelection_SelectedIndexChanged, so that list choice is kept; any other
        ' change is treated as manual editing and clears the list.
        If Not Me.ComboBoxEditSelection.Focused Then
            Me.ComboBoxEditSelection.EditValue = Nothing
        End If

        LoadDescriptionSelection()

        CheckOkValide()

    End Sub

    ''' <summary>
    ''' Mirror of the start handler: lowering the end below the start pulls the start down, so De=20
    ''' and A=15 set De to 15.
    ''' </summary>
    Private Sub SpinEditA_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpinEditA.EditValueChanged

        If CInt(Me.SpinEditA.EditValue) < CInt(Me.SpinEditDe.EditValue) Then
            Me.SpinEditDe.EditValue = CInt(Me.SpinEditA.EditValue)
        End If

        If Not Me.ComboBoxEditSelection.Focused Then
            Me.ComboBoxEditSelection.EditValue = Nothing
        End If

        LoadDescriptionSelection()

        CheckOkValide()

    End Sub

    Private Sub SpinEdit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpinEditA.Enter, SpinEditDe.Enter

        ' Entering either spin box switches to manual entry, which unchecks the list option
        ' through ceMan_CheckedChanged.
        Me.ceMan.Checked = True

    End Sub

    Private Sub ceListe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceListe.CheckedChanged

        ' ceListe and ceMan are kept opposite. When one handler sets the other, the second handler
        ' assigns the value the first already holds, so the exchange stops after one round.
        Me.ceMan.Checked = Not Me.ceListe.Checked

    End Sub

    Private Sub ceMan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceMan.CheckedChanged

        Me.ceListe.Checked = Not Me.ceMan.Checked

        ' Only this handler of the pair calls CheckOkValide; both boxes change together, so one
        ' call covers the pair.
        CheckOkValide()

    End Sub

    Private Sub ComboBoxEditSelection_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEditSelection.Enter

        Me.ceListe.Checked = True

    End Sub

    Private Sub ComboBoxEditSelection_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEditSelection.SelectedIndexChanged

        ' The spin handlers clear the list by setting EditValue to Nothing, which can raise this
        ' event; returning here keeps the typed range.
        If Me.ComboBoxEditSelection.EditValue Is Nothing Then
            Exit Sub
        End If

        ' Each entry fills a fixed inclusive range. De is set before A, so going from 5–8 to entry
        ' 0 first sets De to 13, which lifts A to 13 through the start handler. A is then set to
        ' 18, giving a length of 6.
        Select Case Me.ComboBoxEditSelection.Properties.Items.IndexOf(Me.ComboBoxEditSelection.EditValue)
            Case 0 'Numéro national d'émetteur
                Me.SpinEditDe.EditValue = 13
                Me.SpinEditA.EditValue = 18
            Case 1 'Référence
                Me.SpinEditDe.EditValue = 19
                Me.SpinEditA.EditValue = 30
            Case 2 'Nom/Raison sociale du débiteur
                Me.SpinEditDe.EditValue = 31
                Me.SpinEditA.EditValue = 54
            Case 3 'Nom de la banque du débiteur
                Me.SpinEditDe.EditValue = 55
                Me.SpinEditA.EditValue = 78
            Case 4 'Code guichet de la banque du débiteur
                Me.SpinEditDe.EditValue = 87
                Me.SpinEditA.EditValue = 91
            Case 5 'Numéro de compte du débiteur
                Me.SpinEditDe.EditValue = 92
                Me.SpinEditA.EditValue = 102
            Case 6 'Montant
                Me.SpinEditDe.EditValue = 103
                Me.SpinEditA.EditValue = 118
            Case 7 'Libellé
                Me.SpinEditDe.EditValue = 119
                Me.SpinEditA.EditValue = 149
            Case 8 'Code établissement de la banque du débiteur
                Me.SpinEditDe.EditValue = 150
                Me.SpinEditA.EditValue = 154
        End Select

        LoadDescriptionSelection()

        CheckOkValide()

    End Sub

    ''' <summary>
    ''' Enables or disables all range inputs together and, when checked, unchecks the other two
    ''' modes. Unchecking never checks another mode, so with no mode checked, CheckOkValide disables
    ''' the save button.
    ''' </summary>
    Private Sub ceSelection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceSelection.CheckedChanged

        Me.ceMan.Enabled = Me.ceSelection.Checked
        Me.ceListe.Enabled = Me.ceSelection.Checked
        Me.ComboBoxEditEnregistrement.Enabled = Me.ceSelection.Checked
        Me.SpinEditA.Enabled = Me.ceSelection.Checked
        Me.SpinEditDe.Enabled = Me.ceSelection.Checked
        Me.ComboBoxEditSelection.Enabled = Me.ceSelection.Checked
        Me.ceTailleVariable.Enabled = Me.ceSelection.Checked
        Me.ceTailleFixe.Enabled = Me.ceSelection.Checked


        If Me.ceSelection.Checked Then

            Me.cePredefini.Checked = False
            Me.ceTexteFixe.Checked = False

        End If

        CheckOkValide()

    End Sub

    Private Sub ceTexteFixe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceTexteFixe.CheckedChanged

        ' Same pattern as the range mode: only the text box follows this mode, and checking it
        ' clears the other two modes.
        Me.TextEditFixe.Enabled = Me.ceTexteFixe.Checked

        If Me.ceTexteFixe.Checked Then

            Me.cePredefini.Checked = False
            Me.ceSelection.Checked = False

        End If

        CheckOkValide()

    End Sub

    Private Sub cePredefini_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cePredefini.CheckedChanged

        ' Only the predefined list follows this mode; checking it clears the fixed-text and range
        ' modes through their handlers.
        Me.ComboBoxEditText.Enabled = Me.cePredefini.Checked

        If Me.cePredefini.Checked Then

            Me.ceTexteFixe.Checked = False
            Me.ceSelection.Checked = False

        End If

        CheckOkValide()

    End Sub

    Private Sub sbNew_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Resets to predefined mode, and its handler unchecks the other modes. With every input
        ' then emptied, CheckOkValide leaves the save button disabled.
        cePredefini.Checked = True
        TextEditFixe.Text = ""
        ComboBoxEditText.EditValue = Nothing
        ComboBoxEditSelection.EditValue = Nothing

        Me.CheckOkValide()

    End Sub

    Private Sub ComboBoxEditText_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEditText.SelectedIndexChanged
        CheckOkValide()
    End Sub

    Private Sub TextEditFixe_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEditFixe.EditValueChanged
        CheckOkValide()
    End Sub

    Private Sub ceTailleFixe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceTailleFixe.CheckedChanged
        ' ceTailleFixe and ceTailleVariable are kept opposite in the same way as ceMan and
        ' ceListe; only ceTailleFixe.Checked reaches the rule.
        Me.ceTailleVariable.Checked = Not Me.ceTailleFixe.Checked
    End Sub

    Private Sub ceTailleVariable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceTailleVariable.CheckedChanged
        Me.ceTailleFixe.Checked = Not Me.ceTailleVariable.Checked
    End Sub

    Private Sub LoadDescriptionSelection()

        ' Inclusive range: De=13 and A=18 give 18 - 13 + 1 = 6 characters.
        Dim longueurSelection As Integer = CInt(Me.SpinEditA.EditValue) - CInt(Me.SpinEditDe.EditValue) + 1
        Dim debutSelection As Integer
        Me.lblLongueurSelection.Text = TurboDLL.General.Traduire("Longueur de la sélection :") & " " & longueurSelection & " " & TurboDLL.General.Traduire("caractère(s)")

        ' The field name is chosen from the start position alone. The full name appears only when
        ' both start and length match the field exactly; otherwise the "(partie)" form is used,
        ' even when the selection runs past the field. For example, De=13 and A=20 give a length
        ' of 8 and "Numéro National d'Emetteur (Partie)".
        debutSelection = CInt(Me.SpinEditDe.EditValue)
        ' Cleared first so that starts outside every tested range (5–12, 79–86 or above 154) show
        ' no name. The ranges don't overlap, so at most one block below writes the label.
        Me.lblSelectionCourante.Text = ""

        'Code enregistrement
        If debutSelection >= 1 AndAlso debutSelection <= 2 Then
            If debutSelection = 1 AndAlso longueurSelection = 2 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code enregistrement")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code enregistrement (partie)")
            End If
        End If
        'Code opération
        If debutSelection >= 3 AndAlso debutSelection <= 4 Then
            If debutSelection = 3 AndAlso longueurSelection = 2 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code opération")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code opération (partie)")
            End If
        End If
        'Numéro National d'Emetteur (NNE)
        If debutSelection >= 13 AndAlso debutSelection <= 18 Then
            If debutSelection = 13 AndAlso longueurSelection = 6 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Numéro National d'Emetteur")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Numéro National d'Emetteur (Partie)")
            End If
        End If
        'Référence
        If debutSelection >= 19 AndAlso debutSelection <= 30 Then
            If debutSelection = 19 AndAlso longueurSelection = 12 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Référence")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Référence (Partie)")
            End If
        End If
        'Nom/Raison social du débiteur
        If debutSelection >= 31 AndAlso debutSelection <= 54 Then
            If debutSelection = 31 AndAlso longueurSelection = 24 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Nom/Raison social du débiteur")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Nom/Raison social du débiteur (Partie)")
            End If
        End If
        'Nom de la banque du débiteur 
        If debutSelection >= 55 AndAlso debutSelection <= 78 Then
            If debutSelection = 55 AndAlso longueurSelection = 24 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Nom de la banque du débiteur")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Nom de la banque du débiteur (Partie)")
            End If
        End If
        'Code guichet de la banque du débiteur
        If debutSelection >= 87 AndAlso debutSelection <= 91 Then
            If debutSelection = 87 AndAlso longueurSelection = 5 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code guichet de la banque du débiteur")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code guichet de la banque du débiteur (Partie)")
            End If
        End If
        'Numéro de compte du débiteur
        If debutSelection >= 92 AndAlso debutSelection <= 102 Then
            If debutSelection = 92 AndAlso longueurSelection = 11 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Numéro de compte du débiteur")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Numéro de compte du débiteur (Partie)")
            End If
        End If
        'Montant
        If debutSelection >= 103 AndAlso debutSelection <= 118 Then
            If debutSelection = 103 AndAlso longueurSelection = 16 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Montant")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Montant (Partie)")
            End If
        End If
        'Libellé
        If debutSelection >= 119 AndAlso debutSelection <= 149 Then
            If debutSelection = 119 AndAlso longueurSelection = 31 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Libellé")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Libellé (Partie)")
            End If
        End If
        'Code établissement de la banque du débiteur
        If debutSelection >= 150 AndAlso debutSelection <= 154 Then
            If debutSelection = 150 AndAlso longueurSelection = 5 Then
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code établissement de la banque du débiteur")
            Else
                Me.lblSelectionCourante.Text = TurboDLL.General.Traduire("Code établissement de la banque du débiteur (Partie)")
            End If
        End If

    End Sub

    Private Sub CheckOkValide()

        ' Manual range entry is always accepted because the spin handlers keep start ≤ end. List
        ' entry needs a chosen field, predefined mode needs a chosen item, and fixed text needs at
        ' least one character.
        Me.btnEnregistrer.Enabled = (((Me.cePredefini.Checked AndAlso Not Me.ComboBoxEditText.EditValue Is Nothing) OrElse _
                                      (Me.ceTexteFixe.Checked AndAlso Me.TextEditFixe.Text.Length > 0) OrElse _
                                      (Me.ceSelection.Checked AndAlso (Me.ceMan.Checked OrElse (Me.ceListe.Checked AndAlso Not Me.ComboBoxEditSelection.EditValue Is Nothing)))))

    End Sub

    ''' <summary>
    ''' Read after the dialog closes; it returns Nothing unless an OK close has built the rule.
    ''' </summary>
    Public ReadOnly Property RegleCreee() As TurboDLL.General.RegleCreation
        Get
            Return Me.rgCreation
        End Get
    End Property

#End Region

End Class
