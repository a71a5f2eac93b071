Imports DevExpress.XtraEditors

''' <summary>
''' The suite's question box that can also be told not to ask again: its text and icon, its
''' buttons, and with YesNoAndDontAskMe a check box (its caption given) under the text. Show opens
''' it modal; Result then says which button was clicked and whether the box was ticked (None when
''' it was closed without a button).
''' </summary>
Public Class TurboMessageBox
    Inherits XtraForm

    Public Enum TurboMessageBoxButtons
        OK
        YesNo
        YesNoAndDontAskMe
    End Enum

    Public Enum TurboDialogResult
        None
        OK
        Yes
        No
        YesAndDontAskMe
        NoAndDontAskMe
    End Enum

    Private ReadOnly picIcone As New PictureBox With {.Location = New Point(14, 16), .Size = New Size(32, 32), .SizeMode = PictureBoxSizeMode.CenterImage}
    Private ReadOnly lblTexte As New LabelControl With {.Location = New Point(58, 16), .AutoSize = True}
    Private ReadOnly chkNePlusDemander As New CheckEdit With {.Visible = False}
    Private ReadOnly btnOuiOK As New SimpleButton With {.Size = New Size(80, 24)}
    Private ReadOnly btnNon As New SimpleButton With {.Size = New Size(80, 24), .Text = "Non"}

    Private _result As TurboDialogResult = TurboDialogResult.None

    Public Sub New()
        Me.Icon = General.IconeSuiteEntreprise
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        Text = TurboDLL.General.gstrNomProduit
        Controls.AddRange(New Control() {picIcone, lblTexte, chkNePlusDemander, btnOuiOK, btnNon})
        AddHandler btnOuiOK.Click, Sub() Fermer(True)
        AddHandler btnNon.Click, Sub() Fermer(False)
    End Sub

    ''' <summary>The answer of the last Show.</summary>
    Public ReadOnly Property Result As TurboDialogResult
        Get
            Return _result
        End Get
    End Property

    ''' <summary>
    ''' Asks strTexte under the title strTitre and waits for the answer (Result).
    ''' intBoutonParDefaut 1 makes the first button (Yes, OK) the default one, 2 the second (No).
    ''' </summary>
    Public Overloads Sub Show(ByVal strTexte As String, ByVal strTitre As String, ByVal boutons As TurboMessageBoxButtons, ByVal icone As MessageBoxIcon,
                              Optional ByVal strTexteNePlusDemander As String = "", Optional ByVal intBoutonParDefaut As Integer = 1)
        _result = TurboDialogResult.None
        Text = TurboDLL.General.Traduire(strTitre)
        lblTexte.Text = TurboDLL.General.Traduire(strTexte)
        picIcone.Image = IconeDe(icone)
        Dim blnOuiNon As Boolean = boutons <> TurboMessageBoxButtons.OK
        btnOuiOK.Text = If(blnOuiNon, "Oui", "OK")
        btnNon.Visible = blnOuiNon
        chkNePlusDemander.Visible = boutons = TurboMessageBoxButtons.YesNoAndDontAskMe
        chkNePlusDemander.Checked = False
        chkNePlusDemander.Properties.Caption = TurboDLL.General.Traduire(strTexteNePlusDemander)

        ' The text sets the width (at least that of the buttons) and the height.
        Dim intLargeur As Integer = Math.Max(lblTexte.Right + 14, 2 * btnOuiOK.Width + 42)
        Dim intY As Integer = Math.Max(lblTexte.Bottom, picIcone.Bottom) + 12
        If chkNePlusDemander.Visible Then
            chkNePlusDemander.Location = New Point(lblTexte.Left, intY)
            chkNePlusDemander.Width = intLargeur - lblTexte.Left - 14
            intY = chkNePlusDemander.Bottom + 12
        End If
        If blnOuiNon Then
            btnNon.Location = New Point(intLargeur - btnNon.Width - 14, intY)
            btnOuiOK.Location = New Point(btnNon.Left - btnOuiOK.Width - 8, intY)
        Else
            btnOuiOK.Location = New Point(intLargeur - btnOuiOK.Width - 14, intY)
        End If
        ClientSize = New Size(intLargeur, intY + btnOuiOK.Height + 12)
        AcceptButton = If(intBoutonParDefaut = 2 AndAlso blnOuiNon, btnNon, btnOuiOK)
        CancelButton = If(blnOuiNon, btnNon, btnOuiOK)
        ShowDialog(General.gfrmMainForm)
    End Sub

    Private Sub Fermer(ByVal blnOui As Boolean)
        If btnNon.Visible Then
            If chkNePlusDemander.Visible AndAlso chkNePlusDemander.Checked Then
                _result = If(blnOui, TurboDialogResult.YesAndDontAskMe, TurboDialogResult.NoAndDontAskMe)
            Else
                _result = If(blnOui, TurboDialogResult.Yes, TurboDialogResult.No)
            End If
        Else
            _result = TurboDialogResult.OK
        End If
        Close()
    End Sub

    Private Shared Function IconeDe(ByVal icone As MessageBoxIcon) As Image
        Select Case icone
            Case MessageBoxIcon.Question : Return SystemIcons.Question.ToBitmap()
            Case MessageBoxIcon.Warning : Return SystemIcons.Warning.ToBitmap()
            Case MessageBoxIcon.Error : Return SystemIcons.Error.ToBitmap()
            Case MessageBoxIcon.Information : Return SystemIcons.Information.ToBitmap()
            Case Else : Return Nothing
        End Select
    End Function

End Class
