' Stand-in for DevExpress.Utils.DefaultToolTipController: the component that sets the hints of
' a form's controls through the default controller.
Namespace DevExpress.Utils
    Public Class DefaultToolTipController
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property DefaultController As ToolTipController
            Get
                Return ToolTipController.DefaultController
            End Get
        End Property

        Public Sub SetToolTip(ByVal control As Control, ByVal value As String)
            DefaultController.SetToolTip(control, value)
        End Sub

        Public Sub SetTitle(ByVal control As Control, ByVal value As String)
            DefaultController.SetTitle(control, value)
        End Sub

        Public Sub SetSuperTip(ByVal control As Control, ByVal value As SuperToolTip)
            DefaultController.SetSuperTip(control, value)
        End Sub

        ''' <summary>
        ''' The value is ignored here; DevExpress keeps this setting for each control.
        ''' </summary>
        Public Sub SetAllowHtmlText(ByVal control As Control, ByVal value As DefaultBoolean)
        End Sub

        ''' <summary>
        ''' The value is also ignored here; DevExpress keeps the icon type for each control.
        ''' </summary>
        Public Sub SetToolTipIconType(ByVal control As Control, ByVal value As ToolTipIconType)
        End Sub
    End Class
End Namespace
