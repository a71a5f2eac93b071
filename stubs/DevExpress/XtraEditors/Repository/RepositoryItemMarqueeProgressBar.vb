' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar: the settings
' of a progress bar that runs without a position.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItem

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New MarqueeProgressBarControl
        End Function

        Private mSpeed As Integer = 100
        Private mStopped As Boolean

        Public Property MarqueeAnimationSpeed As Integer
            Get
                Return mSpeed
            End Get
            Set(ByVal value As Integer)
                mSpeed = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Stopped As Boolean
            Get
                Return mStopped
            End Get
            Set(ByVal value As Boolean)
                mStopped = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ShowTitle As Boolean
        Public Property ProgressAnimationMode As DevExpress.Utils.Drawing.ProgressAnimationMode = DevExpress.Utils.Drawing.ProgressAnimationMode.Default
        Public Property ProgressViewStyle As ProgressViewStyle = ProgressViewStyle.Broken
        Public Property ProgressKind As ProgressKind = ProgressKind.Horizontal
        Public Property StartColor As Color = Color.Empty
        Public Property EndColor As Color = Color.Empty

        ' The title is the editor's value as it is.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Return Convert.ToString(editValue)
        End Function
    End Class
End Namespace
