' Stand-in for DevExpress.XtraEditors.XtraScrollableControl: a container that scrolls its
' controls, with a skin and an appearance.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class XtraScrollableControl
        Inherits ScrollableControl

        Private WithEvents mAppearance As New AppearanceObject

        Public Sub New()
            AutoScroll = True
            ' As the control does, it takes a transparent back color (its panels are often so).
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property FireScrollEventOnMouseWheel As Boolean
        Public Property ScrollBarSmallChange As Integer = 5

        Private Sub mAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mAppearance.Changed
            mAppearance.ApplyTo(Me)
        End Sub
    End Class
End Namespace
