' Stand-in for DevExpress.XtraTab.XtraTabControl: a control holding pages (TabPages) of which one
' is shown (SelectedTabPage). It draws the headers of the visible pages on the side given by
' HeaderLocation; a click on the header of an enabled page selects it, as do Ctrl+Tab and
' Ctrl+Shift+Tab. SelectedPageChanging may cancel a change; SelectedPageChanged follows it.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraTab
    Public Class XtraTabControl
        Inherits Control
        Implements ISupportInitialize

        Public Event SelectedPageChanging As TabPageChangingEventHandler
        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Private ReadOnly mPages As XtraTabPageCollection
        Private mSelected As XtraTabPage
        Private mPending As XtraTabPage
        Private mInit As Integer
        Private mHeaderLocation As TabHeaderLocation = TabHeaderLocation.Top
        Private mShowTabHeader As DefaultBoolean = DefaultBoolean.Default
        Private WithEvents mAppearance As New AppearanceObject

        Public Sub New()
            mPages = New XtraTabPageCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            Size = New Size(300, 300)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return mPages
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        ''' <summary>
        ''' AppearancePage, LookAndFeel, the border styles, PaintStyleName, MultiLine,
        ''' HeaderAutoFill, Images, ShowHeaderFocus, HeaderButtons, HeaderButtonsShowMode and
        ''' ShowToolTips are only stored. This stub draws every header as the same flat
        ''' system-coloured box on a single row or column, with no buttons, images or tooltips.
        ''' DevExpress applies each of these settings to the headers and pages.
        ''' </summary>
        Public Property AppearancePage As New PageAppearance
        Public Property LookAndFeel As New UserLookAndFeel
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property BorderStylePage As BorderStyles = BorderStyles.Default
        ''' <summary>
        ''' HeaderOrientation is stored but never read: header text is always drawn horizontally,
        ''' even for Left and Right headers, whereas DevExpress can turn it vertical.
        ''' </summary>
        Public Property HeaderOrientation As TabOrientation = TabOrientation.Default
        Public Property PaintStyleName As String = "Default"
        Public Property MultiLine As DefaultBoolean = DefaultBoolean.Default
        Public Property HeaderAutoFill As DefaultBoolean = DefaultBoolean.Default
        Public Property Images As Object
        Public Property ShowHeaderFocus As DefaultBoolean = DefaultBoolean.Default
        Public Property HeaderButtons As TabButtons = TabButtons.Default
        Public Property HeaderButtonsShowMode As TabButtonShowMode = TabButtonShowMode.Default
        ''' <summary>
        ''' This is a plain Integer that nothing reads, whereas DevExpress types it as its
        ''' ClosePageButtonShowMode enum and uses it to show close buttons on the headers.
        ''' </summary>
        Public Property ClosePageButtonShowMode As Integer
        Public Property ShowToolTips As DefaultBoolean = DefaultBoolean.Default

        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return mHeaderLocation
            End Get
            Set(ByVal value As TabHeaderLocation)
                mHeaderLocation = value
                LayoutPages()
            End Set
        End Property

        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return mShowTabHeader
            End Get
            Set(ByVal value As DefaultBoolean)
                mShowTabHeader = value
                LayoutPages()
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return mSelected
            End Get
            Set(ByVal value As XtraTabPage)
                SelectPage(value)
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return If(mSelected Is Nothing, -1, mPages.IndexOf(mSelected))
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < mPages.Count Then SelectPage(mPages(value))
            End Set
        End Property

        ' The area where the selected page shows, within the headers.
        Public ReadOnly Property PageBounds As Rectangle
            Get
                Dim r = ClientRectangle
                If Not HeadersShown() Then Return r
                Dim h = HeaderThickness()
                Select Case mHeaderLocation
                    Case TabHeaderLocation.Top : Return New Rectangle(r.X, r.Y + h, r.Width, Math.Max(0, r.Height - h))
                    Case TabHeaderLocation.Bottom : Return New Rectangle(r.X, r.Y, r.Width, Math.Max(0, r.Height - h))
                    Case TabHeaderLocation.Left : Return New Rectangle(r.X + h, r.Y, Math.Max(0, r.Width - h), r.Height)
                    Case Else : Return New Rectangle(r.X, r.Y, Math.Max(0, r.Width - h), r.Height)
                End Select
            End Get
        End Property

        Private Function HeadersShown() As Boolean
            Return mShowTabHeader <> DefaultBoolean.False
        End Function

        Private Function Vertical() As Boolean
            Return mHeaderLocation = TabHeaderLocation.Left OrElse mHeaderLocation = TabHeaderLocation.Right
        End Function

        ' The headers' font: the appearance's when one is set, as DevExpress draws them; the
        ' control's own Font, which the pages' controls inherit, is left as it is.
        Private Function HeaderFont() As Font
            Return If(mAppearance.Options.UseFont, mAppearance.Font, Font)
        End Function

        ' Height of a header row, or width of a header column.
        Private Function HeaderThickness() As Integer
            If Not Vertical() Then Return HeaderFont().Height + 8
            Dim w = 40
            For Each p In mPages
                If p.PageVisible Then w = Math.Max(w, TextRenderer.MeasureText(p.Text, HeaderFont()).Width + 16)
            Next
            Return w
        End Function

        ' The header rectangle of each visible page.
        Private Function HeaderBounds() As List(Of KeyValuePair(Of XtraTabPage, Rectangle))
            Dim result As New List(Of KeyValuePair(Of XtraTabPage, Rectangle))
            If Not HeadersShown() Then Return result
            Dim h = HeaderThickness()
            Dim pos = 2
            For Each p In mPages
                If Not p.PageVisible Then Continue For
                Dim r As Rectangle
                If Vertical() Then
                    Dim x = If(mHeaderLocation = TabHeaderLocation.Left, 0, ClientSize.Width - h)
                    r = New Rectangle(x, pos, h, HeaderFont().Height + 8)
                    pos += r.Height
                Else
                    Dim y = If(mHeaderLocation = TabHeaderLocation.Top, 0, ClientSize.Height - h)
                    r = New Rectangle(pos, y, TextRenderer.MeasureText(p.Text, HeaderFont()).Width + 16, h)
                    pos += r.Width
                End If
                result.Add(New KeyValuePair(Of XtraTabPage, Rectangle)(p, r))
            Next
            Return result
        End Function

        ' Selects a page, unless SelectedPageChanging cancels it; a hidden page is not shown.
        ' A page that is not yet added is selected once added. While the designer builds the
        ' control (BeginInit to EndInit), the selection changes without events.
        Private Sub SelectPage(ByVal page As XtraTabPage)
            If page Is mSelected Then Return
            If page IsNot Nothing AndAlso Not mPages.Contains(page) Then
                mPending = page
                Return
            End If
            mPending = Nothing
            Dim prev = mSelected
            If mInit > 0 Then
                mSelected = page
                LayoutPages()
                Return
            End If
            Dim e As New TabPageChangingEventArgs(prev, page)
            RaiseEvent SelectedPageChanging(Me, e)
            If e.Cancel Then Return
            mSelected = page
            LayoutPages()
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, page))
        End Sub

        ' Shows the selected page over the page area and hides the others.
        Private Sub LayoutPages()
            Dim b = PageBounds
            For Each p In mPages
                p.Bounds = b
                p.Visible = p Is mSelected AndAlso p.PageVisible
            Next
            Invalidate()
        End Sub

        Friend Sub PageAdded(ByVal page As XtraTabPage)
            Controls.Add(page)
            If page Is mPending OrElse (mSelected Is Nothing AndAlso page.PageVisible) Then SelectPage(page) Else LayoutPages()
        End Sub

        Friend Sub PageRemoved(ByVal page As XtraTabPage)
            Controls.Remove(page)
            If page Is mSelected Then SelectPage(FirstVisiblePage())
            LayoutPages()
        End Sub

        ' A page was hidden, disabled or renamed: a hidden selected page gives way to another.
        Friend Sub PageChanged(ByVal page As XtraTabPage)
            If page Is mSelected AndAlso Not page.PageVisible Then SelectPage(FirstVisiblePage())
            LayoutPages()
        End Sub

        Private Function FirstVisiblePage() As XtraTabPage
            For Each p In mPages
                If p.PageVisible Then Return p
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim b = PageBounds
            For Each p In mPages
                p.Bounds = b
            Next
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            LayoutPages()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each kv In HeaderBounds()
                Dim p = kv.Key
                Dim r = kv.Value
                Dim back = If(p Is mSelected, SystemColors.Window, SystemColors.Control)
                Using br As New SolidBrush(back)
                    e.Graphics.FillRectangle(br, r)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim fore = If(p.PageEnabled AndAlso Enabled, If(mAppearance.ForeColor.IsEmpty, ForeColor, mAppearance.ForeColor), SystemColors.GrayText)
                TextRenderer.DrawText(e.Graphics, p.Text, HeaderFont(), r, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv In HeaderBounds()
                If kv.Value.Contains(e.Location) AndAlso kv.Key.PageEnabled Then
                    SelectPage(kv.Key)
                    Exit For
                End If
            Next
        End Sub

        ' Ctrl+Tab and Ctrl+Shift+Tab go to the next and previous enabled visible page.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Tab AndAlso (keyData And Keys.Control) = Keys.Control Then
                Dim pages = mPages.Where(Function(p) p.PageVisible AndAlso p.PageEnabled).ToList()
                If pages.Count > 0 Then
                    Dim i = pages.IndexOf(mSelected)
                    Dim stepBy = If((keyData And Keys.Shift) = Keys.Shift, -1, 1)
                    SelectPage(pages((i + stepBy + pages.Count) Mod pages.Count))
                    Return True
                End If
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub mAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mAppearance.Changed
            If Not mAppearance.ForeColor.IsEmpty Then ForeColor = mAppearance.ForeColor
            If Not mAppearance.BackColor.IsEmpty Then BackColor = mAppearance.BackColor
            LayoutPages()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = Math.Max(0, mInit - 1)
            LayoutPages()
        End Sub
    End Class
End Namespace
