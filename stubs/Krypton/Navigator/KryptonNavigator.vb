' Stand-in for ComponentFactory.Krypton.Navigator.KryptonNavigator: a control that holds pages
' (KryptonPage) and shows the selected one under a header. The pages are children of the
' navigator, filling it under the header; only the selected page is on screen. Selecting another
' page (SelectedPage, SelectedIndex, or a button of the header) raises SelectedPageChanged; the
' first page shown in the navigator is selected when none is. Between BeginInit and EndInit (the
' designer's code) the selection is kept without events, and the header is built at EndInit.
' The header follows NavigatorMode: in the bar modes a button for each page shown (with
' Header.HeaderVisibleBar), in HeaderGroup mode the page title with a button listing the pages
' (with Header.HeaderVisiblePrimary and Button.ButtonDisplayLogic). The palette states only change
' looks.
Imports ComponentFactory.Krypton.Toolkit

Namespace ComponentFactory.Krypton.Navigator
    Public Class KryptonNavigator
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mHeaderPanel As Panel
        Private ReadOnly mHeading As Label
        Private ReadOnly mBar As FlowLayoutPanel
        Private ReadOnly mBarButtons As New Dictionary(Of KryptonPage, CheckBox)
        Private WithEvents mPrevious As Button
        Private WithEvents mNext As Button
        Private WithEvents mContext As Button
        Private WithEvents mClose As Button
        Private mSelected As KryptonPage
        Private mInit As Boolean
        Private mMode As NavigatorMode = NavigatorMode.BarTabGroup
        Private mAutoSize As Boolean

        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            mHeaderPanel = New Panel With {.Dock = DockStyle.Top, .Height = 26, .Padding = New Padding(2)}
            mHeading = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True}
            mBar = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = False}
            mPrevious = New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "<", .FlatStyle = FlatStyle.Flat}
            mNext = New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = ">", .FlatStyle = FlatStyle.Flat}
            mContext = New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "v", .FlatStyle = FlatStyle.Flat}
            mClose = New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "x", .FlatStyle = FlatStyle.Flat}
            ' Docked from the last added: the buttons on the right, then the bar or heading.
            mHeaderPanel.Controls.Add(mBar)
            mHeaderPanel.Controls.Add(mHeading)
            mHeaderPanel.Controls.Add(mPrevious)
            mHeaderPanel.Controls.Add(mNext)
            mHeaderPanel.Controls.Add(mContext)
            mHeaderPanel.Controls.Add(mClose)
            Controls.Add(mHeaderPanel)
            Pages = New KryptonPageCollection(Me)
            Button = New NavigatorButton(Me)
            Header = New NavigatorHeader(Me)
            Size = New Size(200, 150)
            UpdateHeader()
        End Sub

        Public ReadOnly Property Pages As KryptonPageCollection
        Public ReadOnly Property Button As NavigatorButton
        Public ReadOnly Property Header As NavigatorHeader

        Public Property NavigatorMode As NavigatorMode
            Get
                Return mMode
            End Get
            Set(ByVal value As NavigatorMode)
                mMode = value
                UpdateHeader()
            End Set
        End Property

#Region "Looks"
        Public Property PaletteMode As PaletteMode = PaletteMode.Global
        Public Property PageBackStyle As PaletteBackStyle = PaletteBackStyle.PanelClient
        Public Property AutoSizeMode As AutoSizeMode = AutoSizeMode.GrowOnly
        Public ReadOnly Property StateCommon As New PaletteNavigatorRedirect
        Public ReadOnly Property StateDisabled As New PaletteNavigatorRedirect
        Public ReadOnly Property StateNormal As New PaletteNavigatorRedirect
        Public ReadOnly Property StateTracking As New PaletteNavigatorRedirect
        Public ReadOnly Property StatePressed As New PaletteNavigatorRedirect
        Public ReadOnly Property StateSelected As New PaletteNavigatorRedirect
        Public ReadOnly Property OverrideFocus As New PaletteNavigatorRedirect

        ' Kept; the navigator fills the room its parent gives it.
        Public Overrides Property AutoSize As Boolean
            Get
                Return mAutoSize
            End Get
            Set(ByVal value As Boolean)
                mAutoSize = value
            End Set
        End Property
#End Region

#Region "Selection"
        Public Property SelectedPage As KryptonPage
            Get
                Return mSelected
            End Get
            Set(ByVal value As KryptonPage)
                If value Is mSelected Then Return
                If value IsNot Nothing AndAlso (Not Pages.Contains(value) OrElse Not value.LastVisibleSet) Then Return
                Dim previous As KryptonPage = mSelected
                mSelected = value
                If value IsNot Nothing Then
                    value.ShowInNavigator(True)
                    value.BringToFront()
                End If
                If previous IsNot Nothing AndAlso previous.Navigator Is Me Then previous.ShowInNavigator(False)
                UpdateHeader()
                If Not mInit Then OnSelectedPageChanged(EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                If mSelected Is Nothing Then Return -1
                Return Pages.IndexOf(mSelected)
            End Get
            Set(ByVal value As Integer)
                If value = -1 Then
                    SelectedPage = Nothing
                ElseIf value < 0 OrElse value >= Pages.Count Then
                    Throw New ArgumentOutOfRangeException(NameOf(value))
                Else
                    SelectedPage = Pages(value)
                End If
            End Set
        End Property

        Protected Overridable Sub OnSelectedPageChanged(ByVal e As EventArgs)
            RaiseEvent SelectedPageChanged(Me, e)
        End Sub

        ' The first page shown in the navigator from the given position on, else before it.
        Private Function VisiblePageNear(ByVal index As Integer) As KryptonPage
            For i As Integer = Math.Max(index, 0) To Pages.Count - 1
                If Pages(i).LastVisibleSet Then Return Pages(i)
            Next
            For i As Integer = Math.Min(index, Pages.Count) - 1 To 0 Step -1
                If Pages(i).LastVisibleSet Then Return Pages(i)
            Next
            Return Nothing
        End Function
#End Region

#Region "Pages"
        Friend Sub PageInserted(ByVal page As KryptonPage)
            page.Navigator = Me
            page.ShowInNavigator(False)
            page.Dock = DockStyle.Fill
            Controls.Add(page)
            mHeaderPanel.SendToBack()
            If mSelected Is Nothing AndAlso page.LastVisibleSet Then
                SelectedPage = page
            Else
                UpdateHeader()
            End If
        End Sub

        Friend Sub PageRemoved(ByVal page As KryptonPage, ByVal index As Integer)
            page.Navigator = Nothing
            Controls.Remove(page)
            page.Visible = page.LastVisibleSet
            If mBarButtons.ContainsKey(page) Then
                mBarButtons(page).Dispose()
                mBarButtons.Remove(page)
            End If
            If page Is mSelected Then
                mSelected = Nothing
                Dim nextPage As KryptonPage = VisiblePageNear(index)
                If nextPage IsNot Nothing Then
                    SelectedPage = nextPage
                Else
                    UpdateHeader()
                    If Not mInit Then OnSelectedPageChanged(EventArgs.Empty)
                End If
            Else
                UpdateHeader()
            End If
        End Sub

        Friend Sub PageVisibilityChanged(ByVal page As KryptonPage)
            If page Is mSelected AndAlso Not page.LastVisibleSet Then
                Dim nextPage As KryptonPage = VisiblePageNear(Pages.IndexOf(page) + 1)
                If nextPage Is Nothing Then
                    mSelected = Nothing
                    page.ShowInNavigator(False)
                    UpdateHeader()
                    If Not mInit Then OnSelectedPageChanged(EventArgs.Empty)
                Else
                    SelectedPage = nextPage
                End If
            ElseIf mSelected Is Nothing AndAlso page.LastVisibleSet Then
                SelectedPage = page
            Else
                UpdateHeader()
            End If
        End Sub
#End Region

#Region "Header"
        Private Function BarMode() As Boolean
            Return mMode <> NavigatorMode.HeaderGroup
        End Function

        ' Shows the header as the mode, the header settings and the pages say.
        Friend Sub UpdateHeader()
            If mInit OrElse Header Is Nothing OrElse Button Is Nothing Then Return
            Dim visible As Boolean
            Select Case mMode
                Case NavigatorMode.HeaderGroup
                    visible = Header.HeaderVisiblePrimary
                Case NavigatorMode.HeaderBarCheckButtonGroup
                    visible = Header.HeaderVisibleBar
                Case Else
                    visible = True
            End Select
            mHeaderPanel.Visible = visible
            If Not visible Then Return

            ' Only the primary heading text is shown here, and its Description and Image,
            ' HeaderVisibleSecondary and HeaderValuesSecondary are never read, whereas Krypton
            ' draws a secondary header in HeaderGroup mode when HeaderVisibleSecondary is set.
            Dim heading As String = Header.HeaderValuesPrimary.Heading
            If mSelected IsNot Nothing Then heading = If(mSelected.TextTitle <> "", mSelected.TextTitle, mSelected.Text)
            mHeading.Text = heading
            mHeading.Visible = Not BarMode()
            mBar.Visible = BarMode()
            Dim logic As ButtonDisplayLogic = Button.ButtonDisplayLogic
            ' In the bar modes this stub hides the context, previous and next buttons whatever
            ' ButtonDisplayLogic says, unlike Krypton, which also shows them beside the page tabs.
            mContext.Visible = Not BarMode() AndAlso (logic = ButtonDisplayLogic.Context OrElse logic = ButtonDisplayLogic.ContextNextPrevious)
            mPrevious.Visible = Not BarMode() AndAlso (logic = ButtonDisplayLogic.NextPrevious OrElse logic = ButtonDisplayLogic.ContextNextPrevious)
            mNext.Visible = mPrevious.Visible
            mClose.Visible = Button.CloseButtonDisplay <> ButtonDisplay.Hide
            mClose.Enabled = Button.CloseButtonDisplay <> ButtonDisplay.ShowDisabled AndAlso mSelected IsNot Nothing
            If BarMode() Then UpdateBar()
        End Sub

        ' One check button a page, in the order of the pages, checked for the selected page.
        Private Sub UpdateBar()
            mBar.SuspendLayout()
            For Each page As KryptonPage In Pages
                Dim check As CheckBox = Nothing
                If Not mBarButtons.TryGetValue(page, check) Then
                    check = New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .AutoSize = True, .Tag = page}
                    AddHandler check.Click, AddressOf BarButton_Click
                    mBarButtons.Add(page, check)
                    mBar.Controls.Add(check)
                End If
                ' A bar button shows only the page's Text in this stub, unlike Krypton, whose page
                ' tabs also show the page's small image.
                check.Text = page.Text
                check.Visible = page.LastVisibleSet
                check.Checked = page Is mSelected
                mBar.Controls.SetChildIndex(check, Pages.IndexOf(page))
            Next
            mBar.ResumeLayout()
        End Sub

        Private Sub BarButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectedPage = CType(CType(sender, CheckBox).Tag, KryptonPage)
        End Sub

        Private Sub mContext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mContext.Click
            Dim menu As New ContextMenuStrip
            For Each page As KryptonPage In Pages
                If Not page.LastVisibleSet Then Continue For
                Dim item As New ToolStripMenuItem(page.Text) With {.Checked = page Is mSelected, .Tag = page}
                AddHandler item.Click, Sub(s, a) SelectedPage = CType(CType(s, ToolStripMenuItem).Tag, KryptonPage)
                menu.Items.Add(item)
            Next
            AddHandler menu.Closed, Sub(s, a) BeginInvoke(New MethodInvoker(AddressOf menu.Dispose))
            menu.Show(mContext, New Point(0, mContext.Height))
        End Sub

        Private Sub mPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mPrevious.Click
            For i As Integer = SelectedIndex - 1 To 0 Step -1
                If Pages(i).LastVisibleSet Then
                    SelectedPage = Pages(i)
                    Return
                End If
            Next
        End Sub

        Private Sub mNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mNext.Click
            For i As Integer = SelectedIndex + 1 To Pages.Count - 1
                If Pages(i).LastVisibleSet Then
                    SelectedPage = Pages(i)
                    Return
                End If
            Next
        End Sub

        ' Closes the selected page as Button.CloseButtonAction says.
        Private Sub mClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mClose.Click
            Dim page As KryptonPage = mSelected
            If page Is Nothing Then Return
            Select Case Button.CloseButtonAction
                Case CloseButtonAction.RemovePage
                    Pages.Remove(page)
                Case CloseButtonAction.RemovePageAndDispose
                    Pages.Remove(page)
                    page.Dispose()
                Case CloseButtonAction.HidePage
                    page.LastVisibleSet = False
            End Select
        End Sub
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            If mSelected Is Nothing Then
                Dim first As KryptonPage = VisiblePageNear(0)
                If first IsNot Nothing Then
                    mSelected = first
                    first.ShowInNavigator(True)
                End If
            End If
            UpdateHeader()
        End Sub
    End Class
End Namespace
