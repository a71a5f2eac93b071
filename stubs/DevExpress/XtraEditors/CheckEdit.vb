' Stand-in for DevExpress.XtraEditors.CheckEdit: a check box editor. Its value is
' Properties.ValueChecked or ValueUnchecked; its text is Properties.Caption. Check editors of one
' container that share a Properties.RadioGroupIndex (0 or more) act as radio buttons: checking
' one unchecks the others, and a click does not uncheck a checked one.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class CheckEdit
        Inherits BaseEdit

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Private WithEvents mBox As CheckBox
        Private mUpdating As Boolean

        Public Sub New()
            mBox = New CheckBox With {.Dock = DockStyle.Fill, .Text = Properties.Caption}
            Controls.Add(mBox)
            Size = New Size(75, 19)
            MyBase.EditValue = Properties.ValueUnchecked
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Object.Equals(EditValue, Properties.ValueChecked)
            End Get
            Set(ByVal value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, If(Properties.AllowGrayed AndAlso Object.Equals(EditValue, Properties.ValueGrayed), CheckState.Indeterminate, CheckState.Unchecked))
            End Get
            Set(ByVal value As CheckState)
                Select Case value
                    Case CheckState.Checked : EditValue = Properties.ValueChecked
                    Case CheckState.Indeterminate : EditValue = Properties.ValueGrayed
                    Case Else : EditValue = Properties.ValueUnchecked
                End Select
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(ByVal value As String)
                Properties.Caption = value
            End Set
        End Property

        Public Sub Toggle()
            Checked = Not Checked
        End Sub

        Protected Overrides Sub UpdateDisplayText()
            mUpdating = True
            Try
                ' The inner Windows Forms box shows only checked or unchecked, so a grayed value
                ' looks unchecked in this stub, while DevExpress draws the indeterminate glyph.
                mBox.Checked = Checked
            Finally
                mUpdating = False
            End Try
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            If Checked AndAlso Properties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls
                    Dim other = TryCast(c, CheckEdit)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then other.Checked = False
                Next
            End If
            MyBase.OnEditValueChanged()
            If Properties.IsLoading Then Return
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            Properties.RaiseCheckedChanged(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub PropertiesChanged()
            mBox.Text = Properties.Caption
            mBox.AutoCheck = Not Properties.ReadOnly
            Properties.Appearance.ApplyTo(mBox)
        End Sub

        Private Sub mBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.CheckedChanged
            If mUpdating Then Return
            If Not mBox.Checked AndAlso Checked AndAlso Properties.RadioGroupIndex >= 0 Then
                UpdateDisplayText()
                Return
            End If
            Checked = mBox.Checked
        End Sub

        Private Sub mBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.Click
            OnClick(e)
        End Sub

        Private Sub mBox_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mBox.MouseUp
            OnMouseUp(e)
        End Sub

        Private Sub mBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mBox.KeyPress
            OnKeyPress(e)
        End Sub

        Private Sub mBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mBox.KeyDown
            OnKeyDown(e)
        End Sub
    End Class
End Namespace
