' Stand-in for DevExpress.LookAndFeel.DefaultLookAndFeel: the component that sets the skin of
' the whole program; its LookAndFeel is UserLookAndFeel.Default.
Namespace DevExpress.LookAndFeel
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class
End Namespace
