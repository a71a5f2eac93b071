' Stand-in for DevExpress.XtraEditors.BaseEdit: an editor holding a value (EditValue) and its
' settings (Properties). Setting EditValue raises EditValueChanging, which may cancel it, then
' EditValueChanged, on the editor and on its Properties.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class BaseEdit
        Inherits BaseControl

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Modified As EventHandler

        Private mProperties As RepositoryItem
        Private mEditValue As Object
        Private mOldEditValue As Object

        Public Sub New()
            mProperties = CreateRepositoryItem()
            mProperties.SetOwner(Me)
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        ' Takes settings made elsewhere (a grid column's) as its own, as a grid cell's editor does;
        ' they must be of this kind of editor's settings class.
        Friend Sub AttachProperties(ByVal item As RepositoryItem)
            If item Is Nothing OrElse item Is mProperties Then Return
            mProperties.SetOwner(Nothing)
            mProperties = item
            item.SetOwner(Me)
            PropertiesChanged()
        End Sub

        ' Gives back settings taken by AttachProperties.
        Friend Sub DetachProperties()
            If mProperties.OwnerEdit Is Me Then mProperties.SetOwner(Nothing)
        End Sub

        ' The settings class of this kind of editor.
        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return mProperties
            End Get
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(ByVal value As Object)
                If Object.Equals(value, mEditValue) Then Return
                Dim e As New ChangingEventArgs(mEditValue, value)
                OnEditValueChanging(e)
                If e.Cancel Then
                    UpdateDisplayText()
                    Return
                End If
                mOldEditValue = mEditValue
                mEditValue = e.NewValue
                IsModified = True
                OnEditValueChanged()
            End Set
        End Property

        Public ReadOnly Property OldEditValue As Object
            Get
                Return mOldEditValue
            End Get
        End Property

        Public Property IsModified As Boolean
        Public Property ErrorText As String = ""
        Public Property EnterMoveNextControl As Boolean
        Public Property AllowHtmlTextInToolTip As DevExpress.Utils.DefaultBoolean

        Public Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property

        ' The text of the value as the editor shows it.
        Public Overridable ReadOnly Property DisplayText As String
            Get
                Return Properties.GetDisplayText(EditValue)
            End Get
        End Property

        Protected Overridable Sub OnEditValueChanging(ByVal e As ChangingEventArgs)
            RaiseEvent EditValueChanging(Me, e)
            If Not e.Cancel Then Properties.RaiseEditValueChanging(Me, e)
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            UpdateDisplayText()
            RaiseEditValueChanged()
        End Sub

        ' Raises EditValueChanged on the editor and on its Properties.
        Protected Sub RaiseEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            Properties.RaiseEditValueChanged(Me, EventArgs.Empty)
            RaiseEvent Modified(Me, EventArgs.Empty)
        End Sub

        ' Shows the value: kinds of editor with a text box put the display text in it.
        Protected Overridable Sub UpdateDisplayText()
        End Sub

        ' Called when a setting that changes the behaviour of the editor is set.
        Friend Overridable Sub PropertiesChanged()
        End Sub

        Public Overridable Function DoValidate() As Boolean
            Dim e As New CancelEventArgs()
            OnValidating(e)
            If e.Cancel Then Return False
            OnValidated(EventArgs.Empty)
            Return True
        End Function

        Public Sub Reset()
            EditValue = Nothing
            IsModified = False
        End Sub

        Public Sub SendKey(ByVal e As KeyPressEventArgs)
            OnKeyPress(e)
        End Sub
    End Class
End Namespace
