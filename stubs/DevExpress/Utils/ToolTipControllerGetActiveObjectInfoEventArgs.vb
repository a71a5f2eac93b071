' Stand-in for DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs: asks the handler
' for the hint of the place of a control under the mouse (Info: Nothing for no hint).
Namespace DevExpress.Utils
    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs

        Public Sub New(ByVal control As Control, ByVal selectedObject As Object, ByVal info As ToolTipControlInfo, ByVal controlMousePosition As Point)
            Me.SelectedControl = control
            Me.SelectedObject = selectedObject
            Me.Info = info
            Me.ControlMousePosition = controlMousePosition
        End Sub

        Public ReadOnly Property SelectedControl As Control
        Public ReadOnly Property SelectedObject As Object
        Public ReadOnly Property ControlMousePosition As Point
        Public Property Info As ToolTipControlInfo
    End Class

    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)
End Namespace
