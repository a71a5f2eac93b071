' Stand-in for DevExpress.XtraBars.Alerter.AlertButtonCollection: the buttons of the notice
' windows, by index or by name.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertButtonCollection
        Inherits Collections.ObjectModel.Collection(Of AlertButton)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As AlertButton
            Get
                For Each button As AlertButton In Me
                    If button.Name = name Then Return button
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal buttons As AlertButton())
            For Each button As AlertButton In buttons
                Add(button)
            Next
        End Sub
    End Class
End Namespace
