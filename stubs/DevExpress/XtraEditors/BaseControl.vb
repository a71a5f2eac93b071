' Stand-in for DevExpress.XtraEditors.BaseControl: a Windows Forms control with a skin
' (LookAndFeel) and a tooltip.
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraEditors
    Public Class BaseControl
        Inherits Control

        Public Property LookAndFeel As New UserLookAndFeel
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
    End Class
End Namespace
