' Stand-in for DevExpress.Utils.ToolTipController: shows hints. ShowHint shows the text in a
' Windows Forms tooltip over the active form, at the given screen point.
Namespace DevExpress.Utils
    Public Class ToolTipController
        Inherits Component

        Private ReadOnly mTip As New ToolTip()
        Private mWindow As Form

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AutoPopDelay As Integer = 5000
        Public Property InitialDelay As Integer = 500
        Public Property ReshowDelay As Integer = 100
        Public Property ToolTipType As ToolTipType = ToolTipType.Default
        Public Property ToolTipLocation As ToolTipLocation = ToolTipLocation.Default
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Property Active As Boolean = True
        Public Property Appearance As New AppearanceObject
        Public Property AppearanceTitle As New AppearanceObject

        Public Sub ShowHint(ByVal toolTip As String)
            ShowHint(toolTip, "", ToolTipLocation, Control.MousePosition)
        End Sub

        Public Sub ShowHint(ByVal toolTip As String, ByVal cursorPosition As Point)
            ShowHint(toolTip, "", ToolTipLocation, cursorPosition)
        End Sub

        Public Sub ShowHint(ByVal toolTip As String, ByVal location As ToolTipLocation, ByVal cursorPosition As Point)
            ShowHint(toolTip, "", location, cursorPosition)
        End Sub

        Public Sub ShowHint(ByVal toolTip As String, ByVal title As String, ByVal location As ToolTipLocation, ByVal cursorPosition As Point)
            HideHint()
            If Not Active Then Return
            mWindow = Form.ActiveForm
            If mWindow Is Nothing Then Return
            mTip.ToolTipTitle = If(title = toolTip, "", title)
            mTip.Show(toolTip, mWindow, mWindow.PointToClient(cursorPosition), AutoPopDelay)
        End Sub

        Public Sub HideHint()
            If mWindow IsNot Nothing AndAlso Not mWindow.IsDisposed Then mTip.Hide(mWindow)
            mWindow = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
