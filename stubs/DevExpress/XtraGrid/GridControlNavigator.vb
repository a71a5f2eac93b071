' Stand-in for DevExpress.XtraGrid.GridControlNavigator: the bar under a grid control (when
' UseEmbeddedNavigator) with buttons that move the focus through the rows of the main view, add
' or remove a row, and the text "row {0} of {1}" (TextStringFormat).
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class GridControlNavigator
        Inherits FlowLayoutPanel

        Private ReadOnly mGrid As GridControl
        Private WithEvents mButtons As New NavigatorButtonsBase
        Private ReadOnly mText As New Label With {.AutoSize = True, .Margin = New Padding(6, 5, 3, 0)}
        Private mTextStringFormat As String = "Record {0} of {1}"

        Friend Sub New(ByVal grid As GridControl)
            mGrid = grid
            Dock = DockStyle.Bottom
            Height = 24
            WrapContents = False
            Visible = False
            BuildButtons()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Buttons As NavigatorButtonsBase
            Get
                Return mButtons
            End Get
        End Property

        Public Property TextStringFormat As String
            Get
                Return mTextStringFormat
            End Get
            Set(ByVal value As String)
                mTextStringFormat = If(value, "")
                UpdateText()
            End Set
        End Property

        Public Property TextLocation As Integer
        Public Property ShowToolTips As Boolean = True

        Private Sub BuildButtons()
            Controls.Clear()
            For Each nb In mButtons.All
                If Not nb.Visible Then Continue For
                ' In this stub each button shows its Hint as text, with no image, and keeps the
                ' Enabled value it was built with, whereas DevExpress shows an image with the hint
                ' as a tooltip and disables buttons that cannot act; ShowToolTips and TextLocation
                ' go unused here.
                Dim b As New Button With {.Text = nb.Hint, .Width = 26, .Height = 20, .Margin = New Padding(1, 2, 0, 0),
                                          .Enabled = nb.Enabled, .Tag = nb, .FlatStyle = FlatStyle.System, .TabStop = False}
                AddHandler b.Click, Sub(s, e) DoClick(CType(CType(s, Button).Tag, NavigatorButton))
                Controls.Add(b)
            Next
            Controls.Add(mText)
            UpdateText()
        End Sub

        Private Sub mButtons_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mButtons.Changed
            BuildButtons()
        End Sub

        ' A button moves the focus of the main view, or adds or removes a row.
        Private Sub DoClick(ByVal nb As NavigatorButton)
            Dim v = TryCast(mGrid.MainView, ColumnView)
            If v Is Nothing Then Return
            Dim page = Math.Max(1, mGrid.Height \ 20)
            ' Edit, CancelEdit and any other type not listed do nothing in this stub, unlike
            ' DevExpress.
            Select Case nb.ButtonType
                Case NavigatorButtonType.First : v.MoveFirst()
                Case NavigatorButtonType.Last : v.MoveLast()
                Case NavigatorButtonType.Prev : v.MovePrev()
                Case NavigatorButtonType.Next : v.MoveNext()
                Case NavigatorButtonType.PrevPage : v.FocusedRowHandle = v.GetVisibleRowHandle(Math.Max(0, v.GetVisibleIndex(v.FocusedRowHandle) - page))
                Case NavigatorButtonType.NextPage : v.FocusedRowHandle = v.GetVisibleRowHandle(Math.Min(v.RowCount - 1, v.GetVisibleIndex(v.FocusedRowHandle) + page))
                Case NavigatorButtonType.Remove : v.DeleteRow(v.FocusedRowHandle)
                Case NavigatorButtonType.Append : v.AddNewRow()
                Case NavigatorButtonType.EndEdit : v.UpdateCurrentRow()
            End Select
            UpdateText()
        End Sub

        ' Shows the place of the focused row.
        Friend Sub UpdateText()
            Dim v = TryCast(mGrid.MainView, ColumnView)
            If v Is Nothing OrElse mTextStringFormat = "" Then
                mText.Text = ""
                Return
            End If
            Dim i = v.GetVisibleIndex(v.FocusedRowHandle)
            Try
                mText.Text = String.Format(mTextStringFormat, If(i < 0, 0, i + 1), v.RowCount)
            Catch ex As FormatException
                mText.Text = mTextStringFormat
            End Try
        End Sub
    End Class
End Namespace
