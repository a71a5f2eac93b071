' Stand-in for DevExpress.LookAndFeel.LookAndFeelHelper: tells every control that the default
' skin changed.
Namespace DevExpress.LookAndFeel
    Public Class LookAndFeelHelper
        Public Shared Sub ForceDefaultLookAndFeelChanged()
            UserLookAndFeel.Default.Assign(UserLookAndFeel.Default)
        End Sub
    End Class
End Namespace
