' Stand-in for DevExpress.XtraLayout.LayoutControlItem: the layout item around one control, with
' its caption (Text, drawn left of the control or above it) and size settings. The control hides
' with the item (Visibility) or alone (ContentVisible).
Namespace DevExpress.XtraLayout
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private mControl As Control
        Private mContentVisible As Boolean = True

        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType = SizeConstraintsType.Default
        Public Property TextAlignMode As TextAlignModeItem = TextAlignModeItem.UseParentOptions
        Public Property ControlAlignment As ContentAlignment = ContentAlignment.TopLeft
        Public Property FillControlToClientArea As Boolean = True
        Public Property TrimClientAreaToControl As Boolean = True

        Public Property Control As Control
            Get
                Return mControl
            End Get
            Set(ByVal value As Control)
                mControl = value
                ApplyVisibility(False)
            End Set
        End Property

        Public Property ContentVisible As Boolean
            Get
                Return mContentVisible
            End Get
            Set(ByVal value As Boolean)
                mContentVisible = value
                ApplyVisibility(True)
            End Set
        End Property

        Friend Overrides Sub ApplyVisibility(ByVal showToo As Boolean)
            If mControl Is Nothing Then Return
            Dim shown = IsShown AndAlso mContentVisible
            If showToo OrElse Not shown Then mControl.Visible = shown
        End Sub
    End Class
End Namespace
