' Stand-in for DevExpress.XtraEditors.RadioGroup: a group of radio buttons, one for each choice of
' Properties.Items. Its value is the value of the choice checked; SelectedIndex is its place.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' In this stub, the value is the chosen item's Value and SelectedIndex is looked up from it.
    ''' PropertiesChanged rebuilds one RadioButton per item, filled row by row across
    ''' Properties.Columns, and a click sets SelectedIndex. SelectedIndexChanged fires on the
    ''' control and on Properties just when the index differs from the last one seen.
    ''' </summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Public Event SelectedIndexChanged As EventHandler

        Private ReadOnly mButtons As New List(Of RadioButton)
        Private mUpdating As Boolean
        Private mLastIndex As Integer = -1

        Public Sub New()
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.GetItemIndexByValue(EditValue)
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = Properties.Items(value).Value
                End If
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i <> mLastIndex Then
                mLastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub UpdateDisplayText()
            mUpdating = True
            Try
                Dim sel = SelectedIndex
                For i = 0 To mButtons.Count - 1
                    mButtons(i).Checked = (i = sel)
                Next
            Finally
                mUpdating = False
            End Try
        End Sub

        ' One radio button for each choice, in Properties.Columns columns.
        Friend Overrides Sub PropertiesChanged()
            For Each b In mButtons
                Controls.Remove(b)
                b.Dispose()
            Next
            mButtons.Clear()
            For i = 0 To Properties.Items.Count - 1
                Dim it = Properties.Items(i)
                Dim b As New RadioButton With {.Text = it.Description, .Enabled = it.Enabled AndAlso Not Properties.ReadOnly, .AutoCheck = False, .Tag = i}
                Properties.Appearance.ApplyTo(b)
                AddHandler b.Click, AddressOf Button_Click
                mButtons.Add(b)
                Controls.Add(b)
            Next
            mLastIndex = SelectedIndex
            LayoutButtons()
            UpdateDisplayText()
        End Sub

        Private Sub LayoutButtons()
            If mButtons.Count = 0 Then Return
            Dim cols = If(Properties.Columns > 0, Properties.Columns, 1)
            Dim rows = CInt(Math.Ceiling(mButtons.Count / cols))
            Dim w = Math.Max(1, (ClientSize.Width - 4) \ cols)
            Dim h = Math.Max(1, (ClientSize.Height - 4) \ Math.Max(1, rows))
            For i = 0 To mButtons.Count - 1
                mButtons(i).Bounds = New Rectangle(2 + (i Mod cols) * w, 2 + (i \ cols) * h, w, h)
            Next
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            LayoutButtons()
        End Sub

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            If mUpdating OrElse Properties.ReadOnly Then Return
            SelectedIndex = CInt(CType(sender, RadioButton).Tag)
            OnClick(e)
        End Sub
    End Class
End Namespace
