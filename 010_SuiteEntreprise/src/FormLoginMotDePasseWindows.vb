''' <summary>
''' Collects a Windows user name, optional domain and password so that a scheduled task can be
''' registered under that account. Confirming validates the input, stores a
''' FormAjoutModificationTachesPlanifiees.LoginMdpWindows in Tag and sets DialogResult to OK, so
''' callers should read Tag only after an OK result. The OS version number given to the constructor
''' decides whether an empty user name is allowed. Cancelling asks for confirmation first.
''' </summary>
Public Class FormLoginMotDePasseWindows

    Private _intNumVersionOS As Integer = -1

    Private Sub sbOK_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles sbOK.Click
        ' An empty user name is refused only when the version is below 3; the parameterless
        ' constructor leaves it at -1, so that form always refuses an empty name.
        If TextEdit1.Text = String.Empty AndAlso _intNumVersionOS < 3 Then
            DevExpress.XtraEditors.XtraMessageBox.Show _
            ("Impossible de renseigner une tâche sans identifiant Windows avec cette version d'OS Windows. Veuillez indiquer des identifiants.", _
            "Impossible d'inscrire la tâche dans le planificateur", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim varLogin As New FormAjoutModificationTachesPlanifiees.LoginMdpWindows

        If chkDomaine.Checked AndAlso txtDomaine.Text <> String.Empty Then
            varLogin.Login = txtDomaine.Text & "\" & TextEdit1.Text
        Else
            varLogin.Login = TextEdit1.Text
        End If

        varLogin.Mdp = TextEdit2.Text
        Me.Tag = varLogin

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub sbAnnuler_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles sbAnnuler.Click
        Dim res As New DialogResult
        res = DevExpress.XtraEditors.XtraMessageBox.Show _
        ("Ceci annulera l'inscription de la tâche dans le planificateur Windows, confirmer l'annulation ?", _
        "Confirmer l'annulation", _
        MessageBoxButtons.YesNo, _
        MessageBoxIcon.Question)

        ' Answering No leaves the dialog open.
        If res = DialogResult.Yes Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub FormLoginMotDePasseWindows_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf e.KeyCode = Keys.Enter Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub TextEdit2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextEdit2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Goes through the OK handler so that validation runs and Tag is filled; that handler
            ' ignores its arguments.
            sbOK_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub TextEdit1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextEdit1.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal intNumeroVersion As Integer)
        MyBase.New()
        InitializeComponent()
        ' Kept for the empty-name check in sbOK_Click.
        _intNumVersionOS = intNumeroVersion
    End Sub

    Private Sub chkDomaine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDomaine.CheckedChanged
        ' The domain field can be edited only while the box is ticked.
        txtDomaine.Enabled = chkDomaine.Checked
    End Sub
End Class
