' Stand-in for DevExpress.XtraPrinting.PrintableComponentLink: prints a component (a grid, a
' chart...). A component with a DataSource (DataTable, DataView, list) prints one line a row, its
' columns separated by spaces; a chart prints its series and points.
Namespace DevExpress.XtraPrinting
    Public Class PrintableComponentLink
        Inherits LinkBase

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Sub New(ByVal ps As PrintingSystem)
            MyBase.New(ps)
        End Sub

        Public Property Component As IComponent

        Friend Overrides Sub WriteComponent(ByVal graph As BrickGraphics)
            If Component Is Nothing Then Return
            Dim printable As IPlainPrintable = TryCast(Component, IPlainPrintable)
            If printable IsNot Nothing Then
                For Each line As String In printable.GetPrintLines()
                    graph.DrawLineOfTexts({line})
                Next
                Return
            End If
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(Component)("DataSource")
            If p Is Nothing Then Return
            Dim list As IList = ListBindingHelper.GetList(p.GetValue(Component), "")
            If list Is Nothing Then Return
            Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(list)
            graph.DrawLineOfTexts(props.Cast(Of PropertyDescriptor)().Select(Function(d) d.DisplayName).ToArray())
            For Each item As Object In list
                graph.DrawLineOfTexts(props.Cast(Of PropertyDescriptor)().Select(Function(d) Convert.ToString(d.GetValue(item))).ToArray())
            Next
        End Sub
    End Class
End Namespace
