' Stand-in for DevExpress.XtraPrinting.ProgressReflector: follows the progress of building a
' document (a range of steps and the position in it).
Namespace DevExpress.XtraPrinting
    Public Class ProgressReflector
        Private mMaximum As Integer
        Private mPosition As Integer

        Public Event PositionChanged As EventHandler

        Public Overridable Property Maximum As Integer
            Get
                Return mMaximum
            End Get
            Set(ByVal value As Integer)
                mMaximum = value
            End Set
        End Property

        Public Overridable Property Position As Integer
            Get
                Return mPosition
            End Get
            Set(ByVal value As Integer)
                mPosition = Math.Max(0, Math.Min(value, mMaximum))
                RaiseEvent PositionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overridable Sub InitializeRange(ByVal maximum As Integer)
            Me.Maximum = maximum
            Position = 0
        End Sub

        Public Overridable Sub RangeValue(ByVal value As Integer)
            Position = value
        End Sub

        Public Overridable Sub MaximizeRange()
            Position = Maximum
        End Sub

        Public Overridable Sub Reset()
            Maximum = 0
            Position = 0
        End Sub
    End Class
End Namespace
