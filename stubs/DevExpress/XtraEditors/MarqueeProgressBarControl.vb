' Stand-in for DevExpress.XtraEditors.MarqueeProgressBarControl: a progress bar that runs without
' a position, until Properties.Stopped; its value is the text it may show.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class MarqueeProgressBarControl
        Inherits ProgressBarBaseControl

        Public Sub New()
            Bar.Style = ProgressBarStyle.Marquee
            Bar.MarqueeAnimationSpeed = 100
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMarqueeProgressBar
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
            Get
                Return CType(MyBase.Properties, RepositoryItemMarqueeProgressBar)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            Bar.Style = If(Properties.Stopped, ProgressBarStyle.Blocks, ProgressBarStyle.Marquee)
            Bar.MarqueeAnimationSpeed = Properties.MarqueeAnimationSpeed
        End Sub
    End Class
End Namespace
