''' <summary>
''' Lists the delimiters placed in FormChampsDelimites (their positions) and leaves those checked
''' in Tag, as a List(Of Integer), when the dialog closes with OK.
''' </summary>
Public Class FormChampsDelimites_Supprimer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One click toggles a check, without first selecting the row.
    ''' </summary>
    Private ReadOnly clbDelimiteurs As New CheckedListBox
    Private WithEvents sbOK As New DevExpress.XtraEditors.SimpleButton
    Private ReadOnly sbAnnuler As New DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' The positions are added in the order given, one item each, so duplicates appear twice.
    ''' Passing Nothing gives an empty list.
    ''' </summary>
    Public Sub New(ByVal lstDelimiteurs As List(Of Integer))
        MyBase.New()
        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Supprimer des délimiteurs"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(260, 300)

        clbDelimiteurs.Location = New Point(12, 12)
        clbDelimiteurs.Size = New Size(236, 240)
        clbDelimiteurs.CheckOnClick = True
        If lstDelimiteurs IsNot Nothing Then
            For Each intPosition As Integer In lstDelimiteurs
                clbDelimiteurs.Items.Add(intPosition)
            Next
        End If
        sbOK.Text = "OK"
        sbOK.Location = New Point(92, 264)
        sbOK.DialogResult = DialogResult.OK
        sbAnnuler.Text = "Annuler"
        sbAnnuler.Location = New Point(173, 264)
        sbAnnuler.DialogResult = DialogResult.Cancel

        Me.Controls.AddRange(New Control() {clbDelimiteurs, sbOK, sbAnnuler})
        Me.AcceptButton = sbOK
        Me.CancelButton = sbAnnuler
        Me.ResumeLayout(False)
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub sbOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbOK.Click
        Dim lstChoisis As New List(Of Integer)
        ' CheckedItems keeps the list's display order, so the result follows the input order. Each
        ' item is a boxed Integer, which CInt unboxes.
        For Each objPosition As Object In clbDelimiteurs.CheckedItems
            lstChoisis.Add(CInt(objPosition))
        Next
        ' When nothing is checked on OK, Tag holds an empty list. After Annuler, Tag is never set,
        ' so the caller can tell the two cases apart.
        Me.Tag = lstChoisis
    End Sub

End Class
