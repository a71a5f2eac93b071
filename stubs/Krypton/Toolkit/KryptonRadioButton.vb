' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonRadioButton: a Windows Forms RadioButton
' (checking one unchecks the others of its container) whose text is set through Values.Text.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonRadioButton
        Inherits RadioButton

        Public Sub New()
            Values = New LabelValues(Me)
            AutoSize = True
        End Sub

        Public ReadOnly Property Values As LabelValues
    End Class
End Namespace
