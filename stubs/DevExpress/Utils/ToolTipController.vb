' Stand-in for DevExpress.Utils.ToolTipController: shows hints. ShowHint shows the text in a
' Windows Forms tooltip over the active form, at the given screen point. Controls that use the
' controller (their ToolTipController, or a text given by SetToolTip) show their hint when the
' mouse is over them; GetActiveObjectInfo lets the code give the hint of the point under the
' mouse.
Namespace DevExpress.Utils
    <ProvideProperty("ToolTip", GetType(Control)), ProvideProperty("Title", GetType(Control)),
     ProvideProperty("AllowHtmlText", GetType(Control)), ProvideProperty("ToolTipIconType", GetType(Control)),
     ProvideProperty("SuperTip", GetType(Control))>
    Public Class ToolTipController
        Inherits Component
        Implements IExtenderProvider

        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler

        Private Shared mDefault As ToolTipController
        Private ReadOnly mTip As New ToolTip()
        Private mWindow As Form
        Private ReadOnly mTexts As New Dictionary(Of Control, String)
        Private ReadOnly mTitles As New Dictionary(Of Control, String)
        Private ReadOnly mSuperTips As New Dictionary(Of Control, SuperToolTip)
        Private ReadOnly mAttached As New HashSet(Of Control)
        Private mShownObject As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ' The controller of the controls that name none.
        Public Shared ReadOnly Property DefaultController As ToolTipController
            Get
                If mDefault Is Nothing Then mDefault = New ToolTipController
                Return mDefault
            End Get
        End Property

        Public Property AutoPopDelay As Integer = 5000
        ''' <summary>
        ''' Only AutoPopDelay is used here, as the time a hint stays; InitialDelay and ReshowDelay
        ''' are kept but ignored, so a hint shows at once, where DevExpress waits InitialDelay.
        ''' </summary>
        Public Property InitialDelay As Integer = 500
        Public Property ReshowDelay As Integer = 100
        Public Property ToolTipType As ToolTipType = ToolTipType.Default
        Public Property ToolTipLocation As ToolTipLocation = ToolTipLocation.Default
        ''' <summary>
        ''' Rounded, RoundRadius, ShowBeak, ShowShadow, ImageList, IconType, ToolTipType and the
        ''' appearances only hold their values in this stub; DevExpress uses them to draw its hint.
        ''' </summary>
        Public Property Rounded As Boolean
        Public Property RoundRadius As Integer = 7
        Public Property ShowBeak As Boolean
        Public Property ShowShadow As Boolean = True
        Public Property CloseOnClick As DefaultBoolean = DefaultBoolean.Default
        Public Property ImageList As Object
        Public Property IconType As ToolTipIconType = ToolTipIconType.None
        Public Property AllowHtmlText As Boolean
        Public Property Active As Boolean = True
        Public Property Appearance As New AppearanceObject
        Public Property AppearanceTitle As New AppearanceObject

        Public Function CanExtend(ByVal extendee As Object) As Boolean Implements IExtenderProvider.CanExtend
            Return TypeOf extendee Is Control
        End Function

        ' The hint of a control; the control shows it when the mouse is over it.
        Public Function GetToolTip(ByVal control As Control) As String
            Dim t As String = Nothing
            Return If(mTexts.TryGetValue(control, t), t, "")
        End Function

        Public Sub SetToolTip(ByVal control As Control, ByVal value As String)
            If control Is Nothing Then Return
            mTexts(control) = If(value, "")
            AttachControl(control)
        End Sub

        Public Function GetTitle(ByVal control As Control) As String
            Dim t As String = Nothing
            Return If(mTitles.TryGetValue(control, t), t, "")
        End Function

        Public Sub SetTitle(ByVal control As Control, ByVal value As String)
            If control Is Nothing Then Return
            mTitles(control) = If(value, "")
            AttachControl(control)
        End Sub

        Public Function GetSuperTip(ByVal control As Control) As SuperToolTip
            Dim t As SuperToolTip = Nothing
            Return If(mSuperTips.TryGetValue(control, t), t, Nothing)
        End Function

        Public Sub SetSuperTip(ByVal control As Control, ByVal value As SuperToolTip)
            If control Is Nothing Then Return
            mSuperTips(control) = value
            AttachControl(control)
        End Sub

        ''' <summary>
        ''' This stub keeps no HTML setting for a control: the getter always gives Default and the
        ''' setter drops the value, where DevExpress stores it for the control.
        ''' </summary>
        Public Function GetAllowHtmlText(ByVal control As Control) As DefaultBoolean
            Return DefaultBoolean.Default
        End Function

        Public Sub SetAllowHtmlText(ByVal control As Control, ByVal value As DefaultBoolean)
        End Sub

        ''' <summary>
        ''' Like the HTML setting, the icon type of a control is not stored here; DevExpress keeps
        ''' it per control.
        ''' </summary>
        Public Function GetToolTipIconType(ByVal control As Control) As ToolTipIconType
            Return ToolTipIconType.None
        End Function

        Public Sub SetToolTipIconType(ByVal control As Control, ByVal value As ToolTipIconType)
        End Sub

        ' Follows the mouse over a control that uses the controller.
        ' The mouse over the control's inner controls (the text box of an editor, the rows of a
        ' grid) is over the control.
        Friend Sub AttachControl(ByVal control As Control)
            If control Is Nothing OrElse Not mAttached.Add(control) Then Return
            AddHandler control.MouseMove, AddressOf Control_MouseMove
            AddHandler control.MouseLeave, AddressOf Control_MouseLeave
            For Each child As Control In control.Controls
                AttachControl(child)
            Next
        End Sub

        Friend Sub DetachControl(ByVal control As Control)
            If control Is Nothing OrElse Not mAttached.Remove(control) Then Return
            RemoveHandler control.MouseMove, AddressOf Control_MouseMove
            RemoveHandler control.MouseLeave, AddressOf Control_MouseLeave
            For Each child As Control In control.Controls
                DetachControl(child)
            Next
        End Sub

        ' The control that uses the controller for a control under the mouse: itself, or the
        ' outermost of its parents that uses it.
        Private Function OwnerOf(ByVal c As Control) As Control
            Dim owner = c
            Dim p = c.Parent
            While p IsNot Nothing
                If mAttached.Contains(p) Then owner = p
                p = p.Parent
            End While
            Return owner
        End Function

        ' The hint of the point under the mouse: what GetActiveObjectInfo gives, else the hint of
        ' the control. It shows once for each object.
        Private Sub Control_MouseMove(ByVal sender As Object, ByVal inner As MouseEventArgs)
            Dim c = OwnerOf(CType(sender, Control))
            Dim e As New MouseEventArgs(inner.Button, inner.Clicks, 0, 0, inner.Delta)
            Dim pt = c.PointToClient(CType(sender, Control).PointToScreen(inner.Location))
            e = New MouseEventArgs(inner.Button, inner.Clicks, pt.X, pt.Y, inner.Delta)
            Dim args As New ToolTipControllerGetActiveObjectInfoEventArgs(c, Nothing, Nothing, e.Location)
            RaiseEvent GetActiveObjectInfo(Me, args)
            Dim info = args.Info
            If info Is Nothing Then
                Dim text = GetToolTip(c)
                If text = "" Then
                    Dim bc = TryCast(c, DevExpress.XtraEditors.BaseControl)
                    If bc IsNot Nothing Then text = bc.ToolTip
                End If
                If text = "" AndAlso GetSuperTip(c) IsNot Nothing Then text = GetSuperTip(c).GetText()
                If text = "" Then
                    HideHint()
                    mShownObject = Nothing
                    Return
                End If
                info = New ToolTipControlInfo(c, text, GetTitle(c))
            End If
            Dim key = If(info.Object, c)
            If Object.Equals(key, mShownObject) Then Return
            mShownObject = key
            Dim shown = If(info.SuperTip IsNot Nothing AndAlso info.Text = "", info.SuperTip.GetText(), info.Text)
            ShowHint(shown, info.Title, info.ToolTipLocation, c.PointToScreen(e.Location))
        End Sub

        Private Sub Control_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
            mShownObject = Nothing
            HideHint()
        End Sub

        Public Sub ShowHint(ByVal toolTip As String)
            ShowHint(toolTip, "", ToolTipLocation, Control.MousePosition)
        End Sub

        Public Sub ShowHint(ByVal toolTip As String, ByVal cursorPosition As Point)
            ShowHint(toolTip, "", ToolTipLocation, cursorPosition)
        End Sub

        Public Sub ShowHint(ByVal toolTip As String, ByVal location As ToolTipLocation, ByVal cursorPosition As Point)
            ShowHint(toolTip, "", location, cursorPosition)
        End Sub

        Public Sub ShowHint(ByVal toolTip As String, ByVal title As String)
            ShowHint(toolTip, title, ToolTipLocation, Control.MousePosition)
        End Sub

        Public Sub ShowHint(ByVal toolTip As String, ByVal title As String, ByVal location As ToolTipLocation)
            ShowHint(toolTip, title, location, Control.MousePosition)
        End Sub

        Public Sub ShowHint(ByVal info As ToolTipControlInfo)
            If info Is Nothing Then Return
            ShowHint(info.Text, info.Title, info.ToolTipLocation, If(info.ToolTipPosition.IsEmpty, Control.MousePosition, info.ToolTipPosition))
        End Sub

        ''' <summary>
        ''' This stub shows a Windows Forms tooltip over the active form and ignores location, so
        ''' nothing shows while no form of the application is active; DevExpress draws its own hint
        ''' window, placed by location.
        ''' </summary>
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
            If disposing Then
                For Each c In mAttached.ToList()
                    DetachControl(c)
                Next
                mTip.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
