' Stand-in for DevExpress.XtraEditors.ProgressBarControl: a progress bar whose value (EditValue,
' Position) is a whole number within Properties.Minimum and Maximum; a value set as text or as
' another number is turned into it.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' In this stub, each value set passes through Properties.CheckValue before it is stored,
    ''' Position reads it back the same way, and each EditValueChanged also raises PositionChanged.
    ''' </summary>
    Public Class ProgressBarControl
        Inherits ProgressBarBaseControl

        Public Event PositionChanged As EventHandler

        Public Sub New()
            MyBase.EditValue = 0
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                MyBase.EditValue = Properties.CheckValue(value)
            End Set
        End Property

        Public Property Position As Integer
            Get
                Return Properties.CheckValue(EditValue)
            End Get
            Set(ByVal value As Integer)
                EditValue = value
            End Set
        End Property

        Public Sub PerformStep()
            Position += Properties.Step
        End Sub

        Public Sub Increment(ByVal value As Integer)
            Position += value
        End Sub

        Public Sub ResetProgress()
            Position = Properties.Minimum
        End Sub

        Protected Overrides Sub UpdateDisplayText()
            Bar.Value = Position
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent PositionChanged(Me, EventArgs.Empty)
        End Sub

        ' A new range keeps the position within it.
        Friend Overrides Sub PropertiesChanged()
            Bar.Minimum = 0
            Bar.Maximum = Math.Max(Properties.Maximum, Properties.Minimum)
            Bar.Minimum = Properties.Minimum
            If Not Object.Equals(EditValue, Position) Then EditValue = Position
            UpdateDisplayText()
        End Sub
    End Class
End Namespace
