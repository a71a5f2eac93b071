' Stand-in for DevExpress.XtraEditors.ProgressBarBaseControl: an editor shown as a Windows Forms
' progress bar.
Namespace DevExpress.XtraEditors
    Public Class ProgressBarBaseControl
        Inherits BaseEdit

        Private ReadOnly mBar As ProgressBar

        Public Sub New()
            mBar = New ProgressBar With {.Dock = DockStyle.Fill}
            Controls.Add(mBar)
            Size = New Size(100, 18)
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        ' The Windows Forms progress bar that shows the value.
        Protected ReadOnly Property Bar As ProgressBar
            Get
                Return mBar
            End Get
        End Property

        ' The text of a progress bar is its value's text (its position, "50", where the bar shows its
        ' title, "50%"); setting it sets the value.
        Public Overrides Property Text As String
            Get
                Return Convert.ToString(EditValue)
            End Get
            Set(ByVal value As String)
                EditValue = value
            End Set
        End Property
    End Class
End Namespace
