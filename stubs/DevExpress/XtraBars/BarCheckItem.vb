' Stand-in for DevExpress.XtraBars.BarCheckItem: an item that a click checks or unchecks
' (Checked), raising CheckedChanged, then ItemClick. With a GroupIndex it acts as a radio button.
Namespace DevExpress.XtraBars
    Public Class BarCheckItem
        Inherits BarBaseButtonItem

        Public Event CheckedChanged As ItemClickEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal manager As BarManager, ByVal check As Boolean)
            Me.Manager = manager
            Me.Checked = check
        End Sub

        Public Sub New(ByVal manager As BarManager)
            Me.Manager = manager
        End Sub

        Public Property Checked As Boolean
            Get
                Return Down
            End Get
            Set(ByVal value As Boolean)
                Down = value
            End Set
        End Property

        Public Property CheckBoxVisibility As CheckBoxVisibility = CheckBoxVisibility.None
        Public Property CheckStyle As BarCheckStyles = BarCheckStyles.Standard

        Protected Overrides ReadOnly Property IsCheckButton As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnDownChanged()
            MyBase.OnDownChanged()
            RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarCheckItemLink(Me)
        End Function
    End Class
End Namespace
