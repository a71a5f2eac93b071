' Stand-in for DevExpress.XtraBars.BarButtonItem: a button of a bar or a menu entry. Its
' ButtonStyle makes it a plain button, a check button (Down), or a button with a drop-down
' (DropDownControl: a PopupMenu); ActAsDropDown makes the whole button open the drop-down.
Namespace DevExpress.XtraBars
    Public Class BarButtonItem
        Inherits BarBaseButtonItem

        Private mButtonStyle As BarButtonStyle = BarButtonStyle.Default
        Private mDropDownControl As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal manager As BarManager, ByVal caption As String)
            Me.New(manager, caption, -1)
        End Sub

        Public Sub New(ByVal manager As BarManager, ByVal caption As String, ByVal imageIndex As Integer)
            Me.Caption = caption
            Me.ImageIndex = imageIndex
            Me.Manager = manager
        End Sub

        Public Property ButtonStyle As BarButtonStyle
            Get
                Return mButtonStyle
            End Get
            Set(ByVal value As BarButtonStyle)
                mButtonStyle = value
                RefreshHosts()
            End Set
        End Property

        ' A PopupMenu (or a PopupControlContainer) opened by the drop-down arrow.
        Public Property DropDownControl As Object
            Get
                Return mDropDownControl
            End Get
            Set(ByVal value As Object)
                If TypeOf mDropDownControl Is PopupMenu AndAlso DirectCast(mDropDownControl, PopupMenu).BoutonProprietaire Is Me Then DirectCast(mDropDownControl, PopupMenu).BoutonProprietaire = Nothing
                mDropDownControl = value
                If TypeOf value Is PopupMenu Then DirectCast(value, PopupMenu).BoutonProprietaire = Me
                RefreshHosts()
            End Set
        End Property

        Public Property ActAsDropDown As Boolean
        Public Property DropDownEnabled As Boolean = True
        ''' <summary>
        ''' RememberLastCommand is only kept in this stub, so the button does not take on the last
        ''' command chosen from its drop-down as it does in DevExpress.
        ''' </summary>
        Public Property RememberLastCommand As Boolean

        Protected Overrides ReadOnly Property IsCheckButton As Boolean
            Get
                Return mButtonStyle = BarButtonStyle.Check OrElse mButtonStyle = BarButtonStyle.CheckDropDown
            End Get
        End Property

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarButtonItemLink(Me)
        End Function

        ' The drop-down of the button, when it has one.
        Private ReadOnly Property DropDownStrip As ToolStripDropDown
            Get
                If mButtonStyle <> BarButtonStyle.DropDown AndAlso mButtonStyle <> BarButtonStyle.CheckDropDown Then Return Nothing
                Dim popup As PopupMenu = TryCast(mDropDownControl, PopupMenu)
                If popup IsNot Nothing Then Return popup.Strip
                Dim container As PopupControlContainer = TryCast(mDropDownControl, PopupControlContainer)
                If container IsNot Nothing Then Return container.Strip
                Return Nothing
            End Get
        End Property

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal kind As BarViewKind) As ToolStripItem
            Dim dropDown As ToolStripDropDown = DropDownStrip
            If dropDown Is Nothing Then Return MyBase.CreateView(link, kind)
            Select Case kind
                Case BarViewKind.Toolbar, BarViewKind.StatusBar
                    If ActAsDropDown Then
                        Return New ToolStripDropDownButton() With {.DropDown = dropDown}
                    End If
                    Dim split As New ToolStripSplitButton() With {.DropDown = dropDown}
                    AddHandler split.ButtonClick, Sub() OnClick(link)
                    Return split
                Case Else
                    Dim menuItem As New ToolStripMenuItem() With {.DropDown = dropDown}
                    If Not ActAsDropDown Then AddHandler menuItem.Click, Sub() OnClick(link)
                    Return menuItem
            End Select
        End Function

        Friend Overrides Sub UpdateView(ByVal link As BarItemLink, ByVal view As ToolStripItem)
            MyBase.UpdateView(link, view)
            If TypeOf view Is ToolStripSplitButton Then DirectCast(view, ToolStripSplitButton).DropDownButtonWidth = If(DropDownEnabled, 11, 0)
        End Sub

        ' Shows the links again after a change of their kind of strip item.
        Private Sub RefreshHosts()
            For Each link As BarItemLink In Links.ToArray()
                If link.Host IsNot Nothing Then link.Host.LinksChanged()
            Next
        End Sub
    End Class
End Namespace
