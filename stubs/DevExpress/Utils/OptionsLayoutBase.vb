' Stand-in for DevExpress.Utils.OptionsLayoutBase: what a saved layout holds (its version).
Namespace DevExpress.Utils
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsLayoutBase
        Public Shared ReadOnly Property FullLayout As OptionsLayoutBase
            Get
                Return New OptionsLayoutBase
            End Get
        End Property

        Public Property LayoutVersion As String = ""
    End Class
End Namespace
