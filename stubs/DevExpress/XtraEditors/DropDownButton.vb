' Stand-in for DevExpress.XtraEditors.DropDownButton: a button that shows a drop-down menu
' (DropDownControl) under itself: a Windows Forms context menu, or a menu that can show itself at
' a point (ShowPopup), or one that implements IDXDropDownControl.
Imports DevExpress.Utils.Menu

Namespace DevExpress.XtraEditors
    Public Class DropDownButton
        Inherits SimpleButton

        Public Event ShowDropDownControl As EventHandler

        Public Property DropDownControl As Object
        Public Property MenuManager As Object
        Public Property DropDownArrowStyle As Integer
        Public Property ActAsDropDown As Boolean

        Public Sub ShowDropDown()
            Dim menu = DropDownControl
            If menu Is Nothing Then Return
            RaiseEvent ShowDropDownControl(Me, EventArgs.Empty)
            Dim at As New Point(0, Height)
            Dim dx = TryCast(menu, IDXDropDownControl)
            If dx IsNot Nothing Then
                dx.Show(TryCast(MenuManager, IDXMenuManager), Me, at)
                Return
            End If
            Dim cms = TryCast(menu, ContextMenuStrip)
            If cms IsNot Nothing Then
                cms.Show(Me, at)
                Return
            End If
            Dim m = menu.GetType().GetMethod("ShowPopup", New Type() {GetType(Point)})
            If m IsNot Nothing Then m.Invoke(menu, New Object() {PointToScreen(at)})
        End Sub
    End Class
End Namespace
