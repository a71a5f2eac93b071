' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTrackBar: the settings of a track
' bar: its range, steps and ticks.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New TrackBarControl
        End Function

        Private mMinimum As Integer
        Private mMaximum As Integer = 10
        Private mSmallChange As Integer = 1
        Private mLargeChange As Integer = 5
        Private mTickFrequency As Integer = 1
        Private mTickStyle As TickStyle = TickStyle.BottomRight
        Private mOrientation As Orientation = Orientation.Horizontal

        Public Property Minimum As Integer
            Get
                Return mMinimum
            End Get
            Set(ByVal value As Integer)
                mMinimum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return mMaximum
            End Get
            Set(ByVal value As Integer)
                mMaximum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property SmallChange As Integer
            Get
                Return mSmallChange
            End Get
            Set(ByVal value As Integer)
                mSmallChange = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property LargeChange As Integer
            Get
                Return mLargeChange
            End Get
            Set(ByVal value As Integer)
                mLargeChange = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property TickFrequency As Integer
            Get
                Return mTickFrequency
            End Get
            Set(ByVal value As Integer)
                mTickFrequency = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property TickStyle As TickStyle
            Get
                Return mTickStyle
            End Get
            Set(ByVal value As TickStyle)
                mTickStyle = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Orientation As Orientation
            Get
                Return mOrientation
            End Get
            Set(ByVal value As Orientation)
                mOrientation = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ShowValueToolTip As Boolean

        ' A value brought within the range.
        Public Function CheckValue(ByVal value As Integer) As Integer
            Return Math.Max(mMinimum, Math.Min(value, Math.Max(mMinimum, mMaximum)))
        End Function
    End Class
End Namespace
