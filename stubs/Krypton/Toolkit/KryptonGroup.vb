' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonGroup: a container with a border that holds
' its controls in an inner Panel. The sides named by StateNormal.Border.DrawBorders (all by
' default) are drawn one pixel wide in Border.Color1, and the Panel fills what lies inside them.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonGroup
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            SetStyle(ControlStyles.Selectable, False)
            Panel = New KryptonGroupPanel
            Controls.Add(Panel)
            Size = New Size(150, 150)
        End Sub

        Public ReadOnly Property Panel As KryptonGroupPanel
        Public ReadOnly Property StateCommon As New PaletteDouble
        Public ReadOnly Property StateDisabled As New PaletteDouble
        Public ReadOnly Property StateNormal As New PaletteDouble

        ' The sides drawn: those of the normal state, else of the common state, else all.
        Private Function Sides() As PaletteDrawBorders
            Dim d As PaletteDrawBorders = StateNormal.Border.DrawBorders
            If d = PaletteDrawBorders.Inherit Then d = StateCommon.Border.DrawBorders
            If d = PaletteDrawBorders.Inherit Then d = PaletteDrawBorders.All
            Return d
        End Function

        Private Function BorderColor() As Color
            If Not StateNormal.Border.Color1.IsEmpty Then Return StateNormal.Border.Color1
            If Not StateCommon.Border.Color1.IsEmpty Then Return StateCommon.Border.Color1
            Return SystemColors.ControlDark
        End Function

        ' The Panel fills what lies inside the sides drawn.
        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim d As PaletteDrawBorders = Sides()
            Dim left As Integer = If((d And PaletteDrawBorders.Left) <> 0, 1, 0)
            Dim top As Integer = If((d And PaletteDrawBorders.Top) <> 0, 1, 0)
            Dim right As Integer = If((d And PaletteDrawBorders.Right) <> 0, 1, 0)
            Dim bottom As Integer = If((d And PaletteDrawBorders.Bottom) <> 0, 1, 0)
            Panel.SetBounds(left, top, Math.Max(0, Width - left - right), Math.Max(0, Height - top - bottom))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim d As PaletteDrawBorders = Sides()
            Dim r As Integer = Width - 1
            Dim b As Integer = Height - 1
            Using pen As New Pen(BorderColor())
                If (d And PaletteDrawBorders.Top) <> 0 Then e.Graphics.DrawLine(pen, 0, 0, r, 0)
                If (d And PaletteDrawBorders.Bottom) <> 0 Then e.Graphics.DrawLine(pen, 0, b, r, b)
                If (d And PaletteDrawBorders.Left) <> 0 Then e.Graphics.DrawLine(pen, 0, 0, 0, b)
                If (d And PaletteDrawBorders.Right) <> 0 Then e.Graphics.DrawLine(pen, r, 0, r, b)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
            Invalidate()
        End Sub
    End Class
End Namespace
