' Stand-in for DevExpress.XtraBars.BarDockControl: the strip of the form, at one of its sides,
' that holds the bars docked there. Its height (width for a left or right side) follows the bars
' it holds.
Namespace DevExpress.XtraBars
    <ToolboxItem(False)>
    Public Class BarDockControl
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            Size = New Size(0, 0)
        End Sub

        Public Property Manager As BarManager

        ' The side of the form, from Dock.
        Public Property DockStyle As BarDockStyle
            Get
                Select Case Dock
                    Case System.Windows.Forms.DockStyle.Top : Return BarDockStyle.Top
                    Case System.Windows.Forms.DockStyle.Bottom : Return BarDockStyle.Bottom
                    Case System.Windows.Forms.DockStyle.Left : Return BarDockStyle.Left
                    Case System.Windows.Forms.DockStyle.Right : Return BarDockStyle.Right
                    Case Else : Return BarDockStyle.None
                End Select
            End Get
            Set(ByVal value As BarDockStyle)
                Select Case value
                    Case BarDockStyle.Top : Dock = System.Windows.Forms.DockStyle.Top
                    Case BarDockStyle.Bottom : Dock = System.Windows.Forms.DockStyle.Bottom
                    Case BarDockStyle.Left : Dock = System.Windows.Forms.DockStyle.Left
                    Case BarDockStyle.Right : Dock = System.Windows.Forms.DockStyle.Right
                    Case Else : Dock = System.Windows.Forms.DockStyle.None
                End Select
            End Set
        End Property

        ' Fits the side to the bars it shows.
        Friend Sub UpdateSize()
            ' Every visible bar adds its full height (its width at the left and right sides), so
            ' bars stack one per row, whereas DevExpress can put several bars side by side on one
            ' dock row.
            Dim total As Integer = 0
            For Each child As Control In Controls
                If Not child.Visible Then Continue For
                total += If(DockStyle = BarDockStyle.Left OrElse DockStyle = BarDockStyle.Right, child.Width, child.Height)
            Next
            If DockStyle = BarDockStyle.Left OrElse DockStyle = BarDockStyle.Right Then
                Width = total
            Else
                Height = total
            End If
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.VisibleChanged, AddressOf Child_Changed
            UpdateSize()
        End Sub

        Protected Overrides Sub OnControlRemoved(ByVal e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            RemoveHandler e.Control.VisibleChanged, AddressOf Child_Changed
            UpdateSize()
        End Sub

        Private Sub Child_Changed(ByVal sender As Object, ByVal e As EventArgs)
            UpdateSize()
        End Sub
    End Class
End Namespace
