' Stand-in for DevExpress.XtraEditors.Controls.CheckedListBoxItem: an item of a checked list:
' its value, text, check state and whether the user may check it. Once in a list, its check
' state is the list's.
Namespace DevExpress.XtraEditors.Controls
    Public Class CheckedListBoxItem
        Private mCheckState As CheckState = CheckState.Unchecked
        Friend Owner As CheckedListBoxControl

        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object)
            Me.New(value, Nothing, CheckState.Unchecked, True)
        End Sub

        Public Sub New(ByVal value As Object, ByVal isChecked As Boolean)
            Me.New(value, Nothing, If(isChecked, CheckState.Checked, CheckState.Unchecked), True)
        End Sub

        Public Sub New(ByVal value As Object, ByVal checkState As CheckState)
            Me.New(value, Nothing, checkState, True)
        End Sub

        Public Sub New(ByVal value As Object, ByVal checkState As CheckState, ByVal enabled As Boolean)
            Me.New(value, Nothing, checkState, enabled)
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.New(value, description, CheckState.Unchecked, True)
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, ByVal checkState As CheckState)
            Me.New(value, description, checkState, True)
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, ByVal checkState As CheckState, ByVal enabled As Boolean)
            Me.Value = value
            Me.Description = description
            mCheckState = checkState
            Me.Enabled = enabled
        End Sub

        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object

        Public Property CheckState As CheckState
            Get
                If Owner IsNot Nothing Then Return Owner.StateOf(Me)
                Return mCheckState
            End Get
            Set(ByVal value As CheckState)
                mCheckState = value
                If Owner IsNot Nothing Then Owner.SetStateOf(Me, value)
            End Set
        End Property

        ' Leaves the list, keeping the state it had there.
        Friend Sub Detach()
            If Owner IsNot Nothing Then mCheckState = CheckState
            Owner = Nothing
        End Sub

        ' The state kept while the item is out of a list.
        Friend Property OwnCheckState As CheckState
            Get
                Return mCheckState
            End Get
            Set(ByVal value As CheckState)
                mCheckState = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            If Not String.IsNullOrEmpty(Description) Then Return Description
            Return Convert.ToString(Value)
        End Function
    End Class
End Namespace
