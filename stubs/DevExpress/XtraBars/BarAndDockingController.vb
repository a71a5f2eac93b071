' Stand-in for DevExpress.XtraBars.BarAndDockingController: the look shared by bar managers.
' Only looks: the values are kept as set.
Namespace DevExpress.XtraBars
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property PaintStyleName As String = "Skin"
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property PropertiesBar As New BarManagerProperties

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
