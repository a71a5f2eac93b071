' Stand-in for DevExpress.XtraEditors.TrackBarControl: a Windows Forms track bar whose position
' (Value, EditValue) is a whole number within Properties.Minimum and Maximum. Moving it raises
' ValueChanged and EditValueChanged.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class TrackBarControl
        Inherits BaseEdit
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler
        Public Event Scroll As EventHandler

        Private WithEvents mBar As TrackBar
        Private mUpdating As Boolean

        Public Sub New()
            mBar = New TrackBar With {.Dock = DockStyle.Fill, .AutoSize = False}
            Controls.Add(mBar)
            Size = New Size(104, 45)
            MyBase.EditValue = 0
            PropertiesChanged()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTrackBar
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTrackBar
            Get
                Return CType(MyBase.Properties, RepositoryItemTrackBar)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                Dim v = 0
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then v = Convert.ToInt32(value)
                MyBase.EditValue = Properties.CheckValue(v)
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return If(EditValue Is Nothing, 0, CInt(EditValue))
            End Get
            Set(ByVal v As Integer)
                EditValue = v
            End Set
        End Property

        Protected Overrides Sub UpdateDisplayText()
            If mBar Is Nothing Then Return
            mUpdating = True
            Try
                mBar.Value = Math.Max(mBar.Minimum, Math.Min(Value, mBar.Maximum))
            Finally
                mUpdating = False
            End Try
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ' A new range keeps the position within it.
        Friend Overrides Sub PropertiesChanged()
            If mBar Is Nothing Then Return
            mUpdating = True
            Try
                mBar.Minimum = Math.Min(Properties.Minimum, Properties.Maximum)
                mBar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
                mBar.SmallChange = Properties.SmallChange
                mBar.LargeChange = Properties.LargeChange
                mBar.TickFrequency = Math.Max(1, Properties.TickFrequency)
                mBar.TickStyle = Properties.TickStyle
                mBar.Orientation = Properties.Orientation
                mBar.Enabled = Not Properties.ReadOnly
            Finally
                mUpdating = False
            End Try
            If Properties.CheckValue(Value) <> Value Then Value = Properties.CheckValue(Value)
            UpdateDisplayText()
        End Sub

        Private Sub mBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mBar.ValueChanged
            If Not mUpdating Then Value = mBar.Value
        End Sub

        Private Sub mBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles mBar.Scroll
            RaiseEvent Scroll(Me, e)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so each property the designer sets
        ''' applies at once and may raise ValueChanged, unlike DevExpress, which holds such changes
        ''' until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If mBar IsNot Nothing Then mBar.BackColor = BackColor
        End Sub
    End Class
End Namespace
