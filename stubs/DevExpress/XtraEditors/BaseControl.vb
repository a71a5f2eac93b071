' Stand-in for DevExpress.XtraEditors.BaseControl: a Windows Forms control with a skin
' (LookAndFeel), common looks (StyleController) and a hint (ToolTip, shown by its
' ToolTipController or the default one).
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class BaseControl
        Inherits Control

        Private mToolTip As String = ""
        Private mToolTipController As ToolTipController

        Public Property LookAndFeel As New UserLookAndFeel
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType = ToolTipIconType.None
        Public Property SuperTip As SuperToolTip
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property AutoSizeInLayoutControl As Boolean
        Public Property ErrorIconAlignment As ErrorIconAlignment = ErrorIconAlignment.MiddleRight

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(ByVal value As String)
                mToolTip = If(value, "")
                Dim controller = If(mToolTipController, ToolTipController.DefaultController)
                If mToolTip <> "" Then controller.AttachControl(Me)
            End Set
        End Property

        Public Property ToolTipController As ToolTipController
            Get
                Return mToolTipController
            End Get
            Set(ByVal value As ToolTipController)
                If mToolTipController IsNot Nothing Then mToolTipController.DetachControl(Me)
                mToolTipController = value
                If value IsNot Nothing Then value.AttachControl(Me)
            End Set
        End Property
    End Class
End Namespace
