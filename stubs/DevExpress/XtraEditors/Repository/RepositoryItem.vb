' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItem: the settings of an editor,
' shared by the editor that owns them (OwnerEdit) or by grid columns that use them.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event Validating As CancelEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        Private mReadOnly As Boolean
        Private mOwner As BaseEdit

        Public Property Appearance As New AppearanceObject
        Public Property AppearanceDisabled As New AppearanceObject
        Public Property AppearanceFocused As New AppearanceObject
        Public Property AppearanceReadOnly As New AppearanceObject
        Public Property DisplayFormat As New FormatInfo
        Public Property EditFormat As New FormatInfo
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property NullText As String = ""
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AccessibleRole As AccessibleRole = AccessibleRole.Default
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property ExportMode As Integer

        Private mUpdating As Integer
        Private mChangedWhileUpdating As Boolean

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(ByVal value As Boolean)
                mReadOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        ' The editor that these settings make (a grid cell's editor).
        Public Overridable Function CreateEditor() As BaseEdit
            Return New BaseEdit
        End Function

        ' The editor that these settings belong to (Nothing for a grid's repository item).
        Public ReadOnly Property OwnerEdit As BaseEdit
            Get
                Return mOwner
            End Get
        End Property

        Friend Sub SetOwner(ByVal owner As BaseEdit)
            mOwner = owner
        End Sub

        ' Tells the owner that a setting that changes its behaviour was set.
        Protected Sub OnPropertiesChanged()
            If mUpdating > 0 Then
                mChangedWhileUpdating = True
            ElseIf mOwner IsNot Nothing Then
                mOwner.PropertiesChanged()
            End If
        End Sub

        ' Settings changed between BeginUpdate and EndUpdate reach the editor once, at the end.
        Public Sub BeginUpdate()
            mUpdating += 1
        End Sub

        Public Sub EndUpdate()
            mUpdating = Math.Max(0, mUpdating - 1)
            If mUpdating = 0 AndAlso mChangedWhileUpdating Then
                mChangedWhileUpdating = False
                OnPropertiesChanged()
            End If
        End Sub

        Public Sub CancelUpdate()
            mUpdating = Math.Max(0, mUpdating - 1)
        End Sub

        ' A click on an editor made from these settings (a grid cell's editor).
        Friend Sub RaiseClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Friend Sub RaiseDoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent DoubleClick(sender, e)
        End Sub

        Friend Sub RaiseEnter(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Enter(sender, e)
        End Sub

        Friend Sub RaiseLeave(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub

        ' The text shown for a value: NullText for no value, else the display format.
        Public Overridable Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Return DisplayFormat.GetDisplayText(editValue)
        End Function

        Public Overridable Function GetDisplayText(ByVal format As FormatInfo, ByVal editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Return format.GetDisplayText(editValue)
        End Function

        Public Overridable Sub Assign(ByVal item As RepositoryItem)
            mReadOnly = item.ReadOnly
            DisplayFormat.Assign(item.DisplayFormat)
            EditFormat.Assign(item.EditFormat)
            NullText = item.NullText
            AutoHeight = item.AutoHeight
        End Sub

        Friend Sub RaiseEditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Friend Sub RaiseEditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            OnPropertiesChanged()
        End Sub
    End Class
End Namespace
