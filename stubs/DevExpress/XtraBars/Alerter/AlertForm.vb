' Stand-in for DevExpress.XtraBars.Alerter.AlertForm: the notice window of an AlertControl (its
' image, caption and text, its buttons). It shows without taking the focus and closes after the
' control's AutoFormDelay.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertForm
        Inherits Form

        Private ReadOnly mControl As AlertControl
        Private ReadOnly mInfo As AlertInfo
        Private WithEvents mTimer As New System.Windows.Forms.Timer()

        Friend Sub New(ByVal control As AlertControl, ByVal info As AlertInfo)
            mControl = control
            mInfo = info
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Size = New Size(320, 110)
            Text = info.Caption

            Dim layout As New TableLayoutPanel() With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 3}
            layout.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            layout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            Dim picture As New PictureBox() With {.Image = info.Image, .SizeMode = PictureBoxSizeMode.AutoSize}
            layout.Controls.Add(picture, 0, 0)
            layout.SetRowSpan(picture, 3)
            Dim captionLabel As New Label() With {.Text = info.Caption, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)}
            ' The label shows HotTrackedText in place of Text whenever it is set, where DevExpress
            ' shows Text and swaps to HotTrackedText while the mouse is over it.
            Dim textLabel As New Label() With {.Text = If(info.HotTrackedText <> "", info.HotTrackedText, info.Text), .AutoSize = True, .MaximumSize = New Size(260, 0)}
            layout.Controls.Add(captionLabel, 1, 0)
            layout.Controls.Add(textLabel, 1, 1)
            Dim buttons As New FlowLayoutPanel() With {.AutoSize = True, .FlowDirection = FlowDirection.LeftToRight}
            For Each b As AlertButton In control.Buttons
                Dim alertButton As AlertButton = b
                ' A button shows its Hint as its caption when it has no image and ignores Style
                ' and Down; DevExpress shows Hint as the button's tooltip.
                Dim button As New Button() With {.Image = alertButton.Image, .Text = If(alertButton.Image Is Nothing, alertButton.Hint, ""), .AutoSize = True, .Name = alertButton.Name}
                AddHandler button.Click, Sub() mControl.RaiseButtonClick(Me, alertButton)
                buttons.Controls.Add(button)
            Next
            layout.Controls.Add(buttons, 1, 2)
            Controls.Add(layout)
            For Each c As Control In New Control() {layout, picture, captionLabel, textLabel}
                AddHandler c.Click, Sub() mControl.RaiseAlertClick(Me)
            Next
            If control.AutoFormDelay > 0 Then
                mTimer.Interval = control.AutoFormDelay
                mTimer.Start()
            End If
        End Sub

        Public ReadOnly Property Info As AlertInfo
            Get
                Return mInfo
            End Get
        End Property

        Public ReadOnly Property AlertControl As AlertControl
            Get
                Return mControl
            End Get
        End Property

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            mControl.RaiseAlertClick(Me)
        End Sub

        Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
            mTimer.Stop()
            Close()
        End Sub

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            Dim args As New AlertFormClosingEventArgs(Me, e.CloseReason, e.Cancel)
            mControl.RaiseFormClosing(Me, args)
            e.Cancel = args.Cancel
            MyBase.OnFormClosing(e)
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            mTimer.Stop()
            mControl.FormClosedBy(Me)
            MyBase.OnFormClosed(e)
        End Sub
    End Class
End Namespace
