''' <summary>
''' Asks FormChampsDelimites for the column at which to place a delimiter; the position typed is
''' left in Tag when the dialog closes with OK.
''' </summary>
Public Class FormChampsDelimites_Positionner
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly lblPosition As New DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Holds whole numbers only, from 0 to 100000, so the cast in the OK handler never drops a
    ''' fraction.
    ''' </summary>
    Private ReadOnly sePosition As New DevExpress.XtraEditors.SpinEdit
    Private WithEvents sbOK As New DevExpress.XtraEditors.SimpleButton
    Private ReadOnly sbAnnuler As New DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        MyBase.New()
        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Positionner un délimiteur"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 100)

        lblPosition.Text = "Position du délimiteur :"
        lblPosition.Location = New Point(12, 18)
        sePosition.Location = New Point(160, 14)
        sePosition.Size = New Size(120, 20)
        sePosition.Properties.IsFloatValue = False
        sePosition.Properties.MinValue = 0
        sePosition.Properties.MaxValue = 100000
        sbOK.Text = "OK"
        sbOK.Location = New Point(124, 62)
        ' Clicking closes the dialog with OK, but the Click handler runs first, so Tag is already
        ' set when ShowDialog returns.
        sbOK.DialogResult = DialogResult.OK
        sbAnnuler.Text = "Annuler"
        sbAnnuler.Location = New Point(205, 62)
        sbAnnuler.DialogResult = DialogResult.Cancel

        Me.Controls.AddRange(New Control() {lblPosition, sePosition, sbOK, sbAnnuler})
        ' Pressing Enter also goes through sbOK, so Tag is set on that path too.
        Me.AcceptButton = sbOK
        Me.CancelButton = sbAnnuler
        Me.ResumeLayout(False)
        ' This runs after AddRange, so every control is already on the form when it is passed.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub sbOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbOK.Click
        ' Tag is set only on OK. After Annuler it keeps its earlier value, Nothing for a fresh
        ' dialog, so the caller can tell a cancel from position 0.
        Me.Tag = CInt(sePosition.Value)
    End Sub

End Class
