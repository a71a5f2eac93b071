' Stand-in for DevExpress.XtraEditors.CheckedListBoxControl: a Windows Forms checked list whose
' items are CheckedListBoxItem (value, text, check state, enabled). ItemChecking comes before a
' change of check state, made by the user or by the code, and may cancel it; the user cannot
' change a disabled item.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Event ItemChecking As ItemCheckingEventHandler
        Public Shadows Event ItemCheck As DevExpress.XtraEditors.Controls.ItemCheckEventHandler

        Private WithEvents mItems As New CheckedListBoxItemCollection
        Private mSyncing As Boolean
        Private mByCode As Integer

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property Appearance As New AppearanceObject
        Public Property LookAndFeel As New UserLookAndFeel
        Public Property HotTrackItems As Boolean
        Public Property CheckStyle As CheckStyles = CheckStyles.Standard

        Public ReadOnly Property ItemCount As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Shadows Function GetItemCheckState(ByVal index As Integer) As CheckState
            Return MyBase.GetItemCheckState(index)
        End Function

        Public Shadows Sub SetItemCheckState(ByVal index As Integer, ByVal value As CheckState)
            mByCode += 1
            Try
                MyBase.SetItemCheckState(index, value)
            Finally
                mByCode -= 1
            End Try
        End Sub

        Public Shadows Function GetItemChecked(ByVal index As Integer) As Boolean
            Return GetItemCheckState(index) = CheckState.Checked
        End Function

        Public Shadows Sub SetItemChecked(ByVal index As Integer, ByVal value As Boolean)
            SetItemCheckState(index, If(value, CheckState.Checked, CheckState.Unchecked))
        End Sub

        Public Function GetItemValue(ByVal index As Integer) As Object
            Return mItems(index).Value
        End Function

        Public Sub CheckAll()
            For i = 0 To mItems.Count - 1
                SetItemCheckState(i, CheckState.Checked)
            Next
        End Sub

        Public Sub UnCheckAll()
            For i = 0 To mItems.Count - 1
                SetItemCheckState(i, CheckState.Unchecked)
            Next
        End Sub

        ' The check state of an item as the Windows Forms list holds it.
        Friend Function StateOf(ByVal item As CheckedListBoxItem) As CheckState
            Dim i = MyBase.Items.IndexOf(item)
            Return If(i < 0, item.OwnCheckState, MyBase.GetItemCheckState(i))
        End Function

        Friend Sub SetStateOf(ByVal item As CheckedListBoxItem, ByVal value As CheckState)
            Dim i = MyBase.Items.IndexOf(item)
            If i >= 0 Then SetItemCheckState(i, value)
        End Sub

        ' The Windows Forms list shows the items again after a change of the collection; the
        ' items keep their check states.
        Private Sub mItems_CollectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mItems.CollectionChanged
            mSyncing = True
            Try
                For i = 0 To MyBase.Items.Count - 1
                    Dim it = TryCast(MyBase.Items(i), CheckedListBoxItem)
                    If it IsNot Nothing AndAlso it.Owner Is Me Then it.OwnCheckState = MyBase.GetItemCheckState(i)
                Next
                MyBase.Items.Clear()
                For Each it In mItems
                    MyBase.Items.Add(it, it.OwnCheckState)
                    it.Owner = Me
                Next
            Finally
                mSyncing = False
            End Try
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so changes made between them take effect
        ''' at once rather than being held until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnItemCheck(ByVal ice As Windows.Forms.ItemCheckEventArgs)
            If mSyncing Then Return
            If mByCode = 0 AndAlso ice.Index >= 0 AndAlso ice.Index < mItems.Count AndAlso Not mItems(ice.Index).Enabled Then
                ice.NewValue = ice.CurrentValue
                Return
            End If
            Dim e As New ItemCheckingEventArgs(ice.Index, ice.NewValue, ice.CurrentValue)
            RaiseEvent ItemChecking(Me, e)
            If e.Cancel Then ice.NewValue = ice.CurrentValue Else ice.NewValue = e.NewValue
            MyBase.OnItemCheck(ice)
            If ice.NewValue <> ice.CurrentValue Then
                Dim index = ice.Index
                Dim state = ice.NewValue
                ' The new state is in place once the Windows Forms event is over.
                If IsHandleCreated Then
                    BeginInvoke(New Action(Sub() RaiseEvent ItemCheck(Me, New DevExpress.XtraEditors.Controls.ItemCheckEventArgs(index, state))))
                Else
                    RaiseEvent ItemCheck(Me, New DevExpress.XtraEditors.Controls.ItemCheckEventArgs(index, state))
                End If
            End If
        End Sub
    End Class
End Namespace
