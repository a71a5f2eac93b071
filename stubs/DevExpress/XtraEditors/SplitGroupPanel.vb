' Stand-in for DevExpress.XtraEditors.SplitGroupPanel: a panel of a split container, with its
' smallest size.
Namespace DevExpress.XtraEditors
    Public Class SplitGroupPanel
        Inherits PanelControl

        Private ReadOnly mOwner As SplitContainerControl
        Private mMinSize As Integer = 10

        Friend Sub New(ByVal owner As SplitContainerControl)
            mOwner = owner
            BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Dock = DockStyle.Fill
        End Sub

        Public Property MinSize As Integer
            Get
                Return mMinSize
            End Get
            Set(ByVal value As Integer)
                mMinSize = Math.Max(0, value)
                mOwner.PanelsChanged()
            End Set
        End Property

        Public Property ShowCaption As Boolean
    End Class
End Namespace
