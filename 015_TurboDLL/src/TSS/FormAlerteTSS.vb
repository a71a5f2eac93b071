Partial Public Module TSS

    ''' <summary>
    ''' A notice of the smartphone link: a small window at the bottom right of the screen, in
    ''' front of the others, with a title and a text, that closes itself after some seconds or
    ''' when it is clicked. It doesn't take the focus.
    ''' </summary>
    Public Class FormAlerteTSS
        Inherits Form

        Private ReadOnly _minuterie As New Timer()

        Public Sub New(ByVal strTitre As String, ByVal strTexte As String, Optional ByVal intSecondes As Integer = 10)
            Text = strTitre
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Size = New Drawing.Size(320, 110)
            Dim lbl As New Label With {.Text = strTexte, .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter, .Name = "lblTexte"}
            AddHandler lbl.Click, Sub() Close()
            Controls.Add(lbl)
            Dim zone As Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
            Location = New Drawing.Point(zone.Right - Width - 10, zone.Bottom - Height - 10)
            _minuterie.Interval = Math.Max(1, intSecondes) * 1000
            AddHandler _minuterie.Tick, Sub()
                                            _minuterie.Stop()
                                            Close()
                                        End Sub
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            _minuterie.Start()
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            _minuterie.Dispose()
            MyBase.OnFormClosed(e)
        End Sub
    End Class

End Module
