' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemProgressBar: the settings of a
' progress bar: its range and step. Setting the range to the value it has changes nothing and
' leaves the bar alone.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ProgressBarControl
        End Function

        Private mMinimum As Integer
        Private mMaximum As Integer = 100

        Public Property Minimum As Integer
            Get
                Return mMinimum
            End Get
            Set(ByVal value As Integer)
                If mMinimum = value Then Return
                mMinimum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return mMaximum
            End Get
            Set(ByVal value As Integer)
                If mMaximum = value Then Return
                mMaximum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property [Step] As Integer = 10
        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
        Public Property ProgressViewStyle As ProgressViewStyle = ProgressViewStyle.Broken
        Public Property ProgressKind As ProgressKind = ProgressKind.Horizontal
        Public Property StartColor As Color = Color.Empty
        Public Property EndColor As Color = Color.Empty
        Public Property FlowAnimationEnabled As Boolean

        ' The position that a value stands for, kept within the range.
        Public Function CheckValue(ByVal value As Object) As Integer
            Dim n As Integer
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                n = Minimum
            ElseIf Not Integer.TryParse(Convert.ToString(value), n) Then
                Dim d As Double
                n = If(Double.TryParse(Convert.ToString(value), d), CInt(Math.Round(d)), Minimum)
            End If
            Return Math.Max(Minimum, Math.Min(Maximum, n))
        End Function

        ' The title: the position as a percentage of the range, or as it is.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Dim n = CheckValue(editValue)
            If Not PercentView Then Return n.ToString()
            If Maximum = Minimum Then Return "0%"
            Return CInt(Math.Round((n - Minimum) * 100.0 / (Maximum - Minimum))).ToString() & "%"
        End Function
    End Class
End Namespace
