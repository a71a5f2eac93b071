' Stand-in for DevExpress.XtraEditors.HyperLinkEdit: a text editor whose text is a link. A click
' (a double click unless Properties.SingleClick) or the start key raises OpenLink; unless the
' handler sets Handled, the link (EditValue) is then opened by the system.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class HyperLinkEdit
        Inherits ButtonEdit

        Public Event OpenLink As OpenLinkEventHandler

        Public Sub New()
            MaskBox.ForeColor = Color.Blue
            MaskBox.Font = New Font(MaskBox.Font, FontStyle.Underline)
            MaskBox.Cursor = Cursors.Hand
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemHyperLinkEdit)
            End Get
        End Property

        Public Sub ShowBrowser()
            ShowBrowser(EditValue)
        End Sub

        Public Sub ShowBrowser(ByVal link As Object)
            Dim e As New OpenLinkEventArgs(link)
            RaiseEvent OpenLink(Me, e)
            Properties.RaiseOpenLink(Me, e)
            If e.Handled Then Return
            Dim target = Convert.ToString(e.EditValue)
            If target.Trim() = "" Then Return
            Try
                Process.Start(target)
            Catch ex As Exception
            End Try
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If Properties.SingleClick Then ShowBrowser()
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If Not Properties.SingleClick Then ShowBrowser()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyData = Properties.StartKey Then
                ShowBrowser()
                e.Handled = True
            End If
        End Sub

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            If Not Properties.LinkColor.IsEmpty Then MaskBox.ForeColor = Properties.LinkColor
        End Sub
    End Class
End Namespace
