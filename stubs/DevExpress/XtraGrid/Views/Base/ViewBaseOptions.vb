' Stand-in for DevExpress.XtraGrid.Views.Base.ViewBaseOptions: a group of view settings; a change
' of a setting that the grid shows raises Changed.
Namespace DevExpress.XtraGrid.Views.Base
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ViewBaseOptions
        Public Event Changed As EventHandler

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
