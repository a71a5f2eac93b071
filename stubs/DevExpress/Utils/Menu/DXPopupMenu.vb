' Stand-in for DevExpress.Utils.Menu.DXPopupMenu: a context menu of DXMenuItem; it shows as a
' Windows Forms context menu (or through the menu manager given).
Namespace DevExpress.Utils.Menu
    Public Class DXPopupMenu
        Inherits DXSubMenuItem
        Implements IDXDropDownControl

        Private mShown As ContextMenuStrip

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String)
            MyBase.New(caption)
        End Sub

        ''' <summary>
        ''' This is a plain Integer that Show never reads; in DevExpress it is a MenuViewType
        ''' enumeration.
        ''' </summary>
        Public Property MenuViewType As Integer

        ' The Windows Forms context menu of the items.
        Friend Function CreateContextMenu() As ContextMenuStrip
            Dim cms As New ContextMenuStrip
            For Each i In Items
                If i.BeginGroup AndAlso cms.Items.Count > 0 Then cms.Items.Add(New ToolStripSeparator)
                cms.Items.Add(i.CreateToolStripItem())
            Next
            Return cms
        End Function

        Public Sub Show(ByVal manager As IDXMenuManager, ByVal control As Control, ByVal pos As Point) Implements IDXDropDownControl.Show
            If manager IsNot Nothing Then
                manager.ShowPopupMenu(Me, control, pos)
                Return
            End If
            Hide()
            If Items.Count = 0 OrElse control Is Nothing Then Return
            mShown = CreateContextMenu()
            mShown.Show(control, pos)
        End Sub

        Public Sub Hide() Implements IDXDropDownControl.Hide
            If mShown IsNot Nothing Then
                mShown.Close()
                mShown = Nothing
            End If
        End Sub

        Private ReadOnly Property IsShown As Boolean Implements IDXDropDownControl.Visible
            Get
                Return mShown IsNot Nothing AndAlso mShown.Visible
            End Get
        End Property
    End Class
End Namespace
