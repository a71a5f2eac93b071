' Stand-in for DevExpress.XtraBars.BarEditItem: an editor on a bar. Its settings (Edit) are a
' repository item; each link shows an editor of that kind (RepositoryItemDateEdit: a DateEdit,
' ...) holding the item's EditValue. A value typed in the editor becomes EditValue and raises
' EditValueChanged here and on the repository item; the editor raises the handlers of the
' repository item's other events (ButtonClick, ...). A value set in code raises only this item's
' EditValueChanged.
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    Public Class BarEditItem
        Inherits BarItem

        Public Event EditValueChanged As EventHandler
        Public Event ShowingEditor As ItemCancelEventHandler
        Public Event ShownEditor As ItemClickEventHandler
        Public Event HiddenEditor As ItemClickEventHandler

        Private mEdit As RepositoryItem
        Private mEditValue As Object
        ' While the item's value is put into an editor.
        Private mPushing As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal manager As BarManager, ByVal edit As RepositoryItem)
            Me.Manager = manager
            Me.Edit = edit
        End Sub

        Public Property Edit As RepositoryItem
            Get
                Return mEdit
            End Get
            Set(ByVal value As RepositoryItem)
                mEdit = value
                For Each link As BarItemLink In Links.ToArray()
                    If link.Host IsNot Nothing Then link.Host.LinksChanged()
                Next
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(ByVal value As Object)
                If Object.Equals(value, mEditValue) Then Return
                mEditValue = value
                OnItemChanged()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property EditHeight As Integer = -1
        Public Property EditWidth As Integer
        Public Property CanOpenEdit As Boolean = True
        Public Property AutoFillWidth As Boolean
        Public Property CaptionAlignment As HorzAlignment = HorzAlignment.Default
        ' Whether leaving the item's editor validates the control left (its editors get it).
        Public Property CausesValidation As Boolean = True

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarEditItemLink(Me)
        End Function

        ' An editor of the kind of the repository item: DevExpress.XtraEditors.X (or XControl) for
        ' RepositoryItemX, with a copy of its settings; Nothing when the stand-in has none.
        Private Function CreateEditor() As BaseEdit
            If mEdit Is Nothing Then Return Nothing
            Dim t As Type = mEdit.GetType()
            While t IsNot Nothing AndAlso t IsNot GetType(RepositoryItem)
                If t.Name.StartsWith("RepositoryItem") Then
                    Dim editorName As String = "DevExpress.XtraEditors." & t.Name.Substring("RepositoryItem".Length)
                    Dim editorType As Type = If(GetType(BaseEdit).Assembly.GetType(editorName), GetType(BaseEdit).Assembly.GetType(editorName & "Control"))
                    If editorType IsNot Nothing AndAlso GetType(BaseEdit).IsAssignableFrom(editorType) AndAlso editorType.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                        Dim editor As BaseEdit = DirectCast(Activator.CreateInstance(editorType), BaseEdit)
                        If editor.Properties.GetType().IsAssignableFrom(mEdit.GetType()) Then
                            editor.Properties.Assign(mEdit)
                            CopyEventHandlers(mEdit, editor.Properties)
                        End If
                        Return editor
                    End If
                End If
                t = t.BaseType
            End While
            Return Nothing
        End Function

        ' The handlers joined to the events of the repository item are joined to those of the
        ' editor's copy of it (where it has none of its own), but for the value events, which the
        ' item raises itself.
        Private Shared Sub CopyEventHandlers(ByVal source As RepositoryItem, ByVal target As RepositoryItem)
            Dim t As Type = target.GetType()
            While t IsNot Nothing AndAlso t IsNot GetType(Component)
                If t.IsAssignableFrom(source.GetType()) Then
                    For Each field As FieldInfo In t.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                        If Not GetType([Delegate]).IsAssignableFrom(field.FieldType) Then Continue For
                        If field.Name = "EditValueChangedEvent" OrElse field.Name = "EditValueChangingEvent" Then Continue For
                        If field.GetValue(target) Is Nothing Then field.SetValue(target, field.GetValue(source))
                    Next
                End If
                t = t.BaseType
            End While
        End Sub

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal kind As BarViewKind) As ToolStripItem
            Dim editor As BaseEdit = CreateEditor()
            If editor Is Nothing Then Return MyBase.CreateView(link, If(kind = BarViewKind.StatusBar, kind, BarViewKind.Toolbar))
            editor.EditValue = mEditValue
            editor.CausesValidation = CausesValidation
            AddHandler editor.EditValueChanging,
                Sub(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
                    If Not mPushing Then mEdit.RaiseEditValueChanging(editor, e)
                End Sub
            AddHandler editor.EditValueChanged,
                Sub(sender As Object, e As EventArgs)
                    If mPushing Then Return
                    EditValue = editor.EditValue
                    mEdit.RaiseEditValueChanged(editor, e)
                End Sub
            AddHandler editor.Enter, Sub() RaiseEvent ShownEditor(Me, New ItemClickEventArgs(Me, link))
            AddHandler editor.Leave, Sub() RaiseEvent HiddenEditor(Me, New ItemClickEventArgs(Me, link))
            Return New ToolStripControlHost(editor)
        End Function

        Friend Overrides Sub UpdateView(ByVal link As BarItemLink, ByVal view As ToolStripItem)
            Dim host As ToolStripControlHost = TryCast(view, ToolStripControlHost)
            If host Is Nothing Then
                MyBase.UpdateView(link, view)
                ' Without an editor the value is shown as text.
                If mEditValue IsNot Nothing AndAlso Not TypeOf mEditValue Is Image Then view.Text = Caption & If(Caption <> "", " ", "") & mEdit.GetDisplayText(mEditValue)
                Return
            End If
            host.Name = Name
            host.Enabled = Enabled
            host.Available = link.IsShown
            host.ToolTipText = If(Hint <> "", Hint, Caption)
            If link.Width > 0 Then
                host.AutoSize = False
                host.Width = link.Width
            End If
            Dim editor As BaseEdit = DirectCast(host.Control, BaseEdit)
            If Object.Equals(editor.EditValue, mEditValue) Then Return
            mPushing = True
            Try
                editor.EditValue = mEditValue
            Finally
                mPushing = False
            End Try
        End Sub
    End Class
End Namespace
